' Lets the user pick one enabled game field and send every code stored in the chip_tab_banditi
' table to it over the mesh link, one frame per code. On load the form builds a combo list from
' the shared field descriptors vg_campo1 to vg_campo12. It records the matching field numbers in
' string_campi, so a combo index selects a field number by position. On click, for each table row
' the code sends a one-byte request and waits for the shared flag flag_scambio_concentratore to
' become 1, then sends an 11-byte frame and waits on the same flag for confirmation. Status goes
' to Label4, and the waits call Application.DoEvents so the form keeps repainting while it polls.
Imports System.IO

Public Class Chip_Banditi_wifi
    ''' <summary>
    ''' Semicolon-separated field numbers added to ComboBox2, in the same order as its items;
    ''' Button3_Click splits it and indexes it with SelectedIndex, so the two must stay in step. For
    ''' example, if only fields 1, 2 and 4 are on, it holds "1;2;4" and index 2 gives field 4.
    ''' </summary>
    Dim string_campi As String = ""

    ''' <summary>
    ''' Fills the field list and loads the arrow picture. Each descriptor is read at character 10: a
    ''' value above 0 lists the field, and 2 or 4 tags it as WiFi, any other positive value as
    ''' Normal. Mid returns a string, so these comparisons rely on implicit numeric conversion of
    ''' that character.
    ''' </summary>
    Private Sub Chip_Banditi_wifi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Black List by WiFi"
        Me.Icon = My.Resources.cerchi_new
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Campo
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Invio

        Label4.Text = ""

        ' CARICO I CAMPI
        ComboBox2.Items.Clear()

        If Mid(vg_campo1, 10, 1) > 0 Then
            Dim appo_text As String = "Normal"
            If Mid(vg_campo1, 10, 1) = 2 Or Mid(vg_campo1, 10, 1) = 4 Then appo_text = "WiFi"
            string_campi = "1"
            ' vg_lett_num 0 labels fields by number, otherwise by the letter written in each
            ' branch; only the label differs, and string_campi always receives the number.
            If vg_lett_num = 0 Then
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 1 - " & appo_text)
            Else
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - A - " & appo_text)
            End If
        End If

        If Mid(vg_campo2, 10, 1) > 0 Then
            Dim appo_text As String = "Normal"
            If Mid(vg_campo2, 10, 1) = 2 Or Mid(vg_campo2, 10, 1) = 4 Then appo_text = "WiFi"
            ' The first number found starts the list without a leading semicolon and each later
            ' one is appended after ";", so Split in Button3_Click yields no empty first entry.
            If string_campi = "" Then
                string_campi = "2"
            Else
                string_campi = string_campi & ";2"
            End If

            If vg_lett_num = 0 Then
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 2 - " & appo_text)
            Else
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - B - " & appo_text)
            End If
        End If


        ' Fields 1 and 2 are always examined; fields 3 and 4 need vg_n_campi above 0, fields 5 and
        ' 6 above 1, fields 7 and 8 above 3, and fields 9 to 12 above 4.
        If vg_n_campi > 0 Then
            If Mid(vg_campo3, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo3, 10, 1) = 2 Or Mid(vg_campo3, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "3"
                Else
                    string_campi = string_campi & ";3"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 3 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - C - " & appo_text)
                End If
            End If

            If Mid(vg_campo4, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo4, 10, 1) = 2 Or Mid(vg_campo4, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "4"
                Else
                    string_campi = string_campi & ";4"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 4 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - D - " & appo_text)
                End If
            End If
        End If


        If vg_n_campi > 1 Then
            If Mid(vg_campo5, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo5, 10, 1) = 2 Or Mid(vg_campo5, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "5"
                Else
                    string_campi = string_campi & ";5"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 5 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - E - " & appo_text)
                End If
            End If

            If Mid(vg_campo6, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo6, 10, 1) = 2 Or Mid(vg_campo6, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "6"
                Else
                    string_campi = string_campi & ";6"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 6 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - F - " & appo_text)
                End If
            End If
        End If


        If vg_n_campi > 3 Then
            If Mid(vg_campo7, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo7, 10, 1) = 2 Or Mid(vg_campo7, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "7"
                Else
                    string_campi = string_campi & ";7"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 7 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - G - " & appo_text)
                End If
            End If

            If Mid(vg_campo8, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo8, 10, 1) = 2 Or Mid(vg_campo8, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "8"
                Else
                    string_campi = string_campi & ";8"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 8 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - H - " & appo_text)
                End If
            End If
        End If


        If vg_n_campi > 4 Then
            If Mid(vg_campo9, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo9, 10, 1) = 2 Or Mid(vg_campo9, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "9"
                Else
                    string_campi = string_campi & ";9"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 9 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - I - " & appo_text)
                End If
            End If

            If Mid(vg_campo10, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo10, 10, 1) = 2 Or Mid(vg_campo10, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "10"
                Else
                    string_campi = string_campi & ";10"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 10 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - L - " & appo_text)
                End If
            End If

            If Mid(vg_campo11, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo11, 10, 1) = 2 Or Mid(vg_campo11, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "11"
                Else
                    string_campi = string_campi & ";11"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 11 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - M - " & appo_text)
                End If
            End If

            If Mid(vg_campo12, 10, 1) > 0 Then
                Dim appo_text As String = "Normal"
                If Mid(vg_campo12, 10, 1) = 2 Or Mid(vg_campo12, 10, 1) = 4 Then appo_text = "WiFi"
                If string_campi = "" Then
                    string_campi = "12"
                Else
                    string_campi = string_campi & ";12"
                End If

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - 12 - " & appo_text)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo & " - N - " & appo_text)
                End If
            End If
        End If

        ' Preselects the first field when any exist; with none, SelectedIndex stays -1 and
        ' Button3_Click returns at once.
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0

        ' The picture is optional: if the file is missing the PictureBox stays empty.
        ' Image.FromFile keeps the file open until the image is disposed, which FormClosing does.
        Dim filePath As String = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/freccia_dx.png")
        If File.Exists(filePath) Then PictureBox1.Image = Image.FromFile(filePath)

    End Sub
    
    ''' <summary>
    ''' Sends every code from chip_tab_banditi to the selected field. Each row is a two-step
    ''' exchange on the shared flag flag_scambio_concentratore, which only code outside this method
    ''' can raise: a one-byte request, then the data frame, each followed by a polling wait.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Label4.Text = ""
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
       
        ' Nothing is sent unless the shared configuration value is 1 or 11; for any other value
        ' the click only clears Label4.
        If vg_config_campi = 1 Or vg_config_campi = 11 Then

            ' chip_banditi
            Dim appotable As DataTable
            appotable = apri_tab_chip("SELECT * FROM chip_tab_banditi")

            If appotable.Rows.Count > 0 Then

                ' More than 128 rows is refused before anything is sent; with this cap the row
                ' index and last index written to bytes 8 and 9 never exceed 127. An empty table
                ' sends nothing and leaves Label4 blank.
                If appotable.Rows.Count > 128 Then
                    Dim stringa_errore As String = Resources.Master.Resources.stringhe.max_banditi
                    Dim FormUmsgbox As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, stringa_errore, "")
                    FormUmsgbox.ShowDialog()
                    Exit Sub
                End If

                For i = 0 To appotable.Rows.Count - 1

                    ' The flag is zeroed before the request so a leftover value from an earlier
                    ' exchange cannot be taken as the reply.
                    flag_scambio_concentratore = 0
                    Dim appo_byte(0) As Byte
                    appo_byte(0) = 2
                    RMCmesh.sendMesh(appo_byte)
                    Beep()
                    Dim contatempo = 0
                    ' Polls every 10 ms; after more than 400 polls, about 4 s plus DoEvents time,
                    ' it forces the flag to 99 to end the loop and mark a timeout. Any reply value
                    ' above 0 also ends the wait.
                    Do Until flag_scambio_concentratore > 0
                        Threading.Thread.Sleep(10)
                        Application.DoEvents()
                        contatempo = contatempo + 1

                        If contatempo > 400 Then flag_scambio_concentratore = 99
                    Loop

                    ' 99 means timeout and 1 means the request was accepted and the frame is
                    ' built; any other reply shows the generic communication error, and the loop
                    ' still moves on to the next row.
                    If flag_scambio_concentratore = 99 Then
                        Label4.Text = Resources.Master.Resources.stringhe.Com_noresponse
                    ElseIf flag_scambio_concentratore = 1 Then
                        flag_scambio_concentratore = 0
                        ' Frame of 11 bytes (indices 0 to 10): byte 0 is command 33, bytes 1 and 2
                        ' the field number as two decimal digits, bytes 3 to 7 the code as five
                        ' decimal digits, byte 8 this row's index, byte 9 the last row index, byte
                        ' 10 the end marker 255.
                        Dim invio(10) As Byte

                        invio(0) = 33
                        Dim appo_campi() As String = Split(string_campi, ";")
                        Dim campo_str As String

                        ' Turns the field number into two digits. Because - binds tighter than &,
                        ' field 12 gives "1" & 2 = "12", field 10 gives "10", and field 3 gives
                        ' "03".
                        If appo_campi(ComboBox2.SelectedIndex) < 10 Then
                            campo_str = "0" & appo_campi(ComboBox2.SelectedIndex)
                        Else
                            campo_str = "1" & appo_campi(ComboBox2.SelectedIndex) - 10
                        End If

                        ' Each Mid result is one digit character converted to its numeric value,
                        ' so field 12 sends bytes 1 and 2, not character codes.
                        invio(1) = Mid(campo_str, 1, 1)
                        invio(2) = Mid(campo_str, 2, 1)
                        ' appo_num1 is a shared variable set here to the field number, for example
                        ' 12 from "12"; this method does not read it again.
                        appo_num1 = Val(campo_str)

                        Dim appo_cod As Integer = appotable.Rows(i).Item("codice")
                        ' Splits the code into five digits, left-padded with zeros: 347 falls in
                        ' 100 To 999 and gives bytes 3 to 7 = 0,0,3,4,7, while 10000 and above use
                        ' the first five digits directly. A code of 0 or below matches no case,
                        ' and those bytes stay 0 from the array's creation.
                        Select Case appo_cod
                            Case Is >= 10000
                                invio(3) = Mid(appo_cod, 1, 1)
                                invio(4) = Mid(appo_cod, 2, 1)
                                invio(5) = Mid(appo_cod, 3, 1)
                                invio(6) = Mid(appo_cod, 4, 1)
                                invio(7) = Mid(appo_cod, 5, 1)
                            Case 1000 To 9999
                                invio(3) = 0
                                invio(4) = Mid(appo_cod, 1, 1)
                                invio(5) = Mid(appo_cod, 2, 1)
                                invio(6) = Mid(appo_cod, 3, 1)
                                invio(7) = Mid(appo_cod, 4, 1)
                            Case 100 To 999
                                invio(3) = 0
                                invio(4) = 0
                                invio(5) = Mid(appo_cod, 1, 1)
                                invio(6) = Mid(appo_cod, 2, 1)
                                invio(7) = Mid(appo_cod, 3, 1)
                            Case 10 To 99
                                invio(3) = 0
                                invio(4) = 0
                                invio(5) = 0
                                invio(6) = Mid(appo_cod, 1, 1)
                                invio(7) = Mid(appo_cod, 2, 1)
                            Case 1 To 9
                                invio(3) = 0
                                invio(4) = 0
                                invio(5) = 0
                                invio(6) = 0
                                invio(7) = Mid(appo_cod, 1, 1)
                        End Select

                        ' With rows 0 to 5, the six frames carry 0/5, 1/5 up to 5/5 in bytes 8 and
                        ' 9, so the receiver can tell each frame's position and recognise the last
                        ' one.
                        invio(8) = i
                        invio(9) = appotable.Rows.Count - 1
                        invio(10) = 255

                        RMCmesh.sendMesh(invio)

                        ' Waits up to 30 x 100 ms = 3 s for the field's ACK (flag 1, cleared above
                        ' before the frame went out; a NAK leaves it at 2). Setting
                        ' contaspedi to 1000 ends the loop and marks success. The time shown is
                        ' ticks/10, so 12 ticks shows "1.2 sec.".
                        Dim contaspedi As Integer = 0
                        Do While contaspedi < 30
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                            contaspedi = contaspedi + 1

                            If flag_scambio_concentratore = 1 Then
                                Label4.Visible = True
                                Label4.Text = "BLACK LIST OK - no. " & i + 1 & " - " & contaspedi / 10 & " sec."
                                contaspedi = 1000
                            End If

                        Loop
                        ' Only a loop that ran out, leaving contaspedi at exactly 30, reports
                        ' failure; success has already pushed it to 1000.
                        If contaspedi >= 30 And contaspedi < 1000 Then
                            Label4.Visible = True
                            Label4.Text = "BLACK LIST: NO OK"
                        End If

                    Else
                        ' Reached when the reply to the request is neither a timeout nor 1; no
                        ' frame is sent for this row.
                        Label4.Text = Resources.Master.Resources.stringhe.Com_errore
                    End If

                    ' A 500 ms pause separates rows. Each row overwrites Label4, so after the loop
                    ' it shows only the last row's result.
                    Threading.Thread.Sleep(500)
                Next

            End If

        End If

    End Sub

    ''' <summary>
    ''' Disposes the picture to release the file opened by Image.FromFile, then disposes the form.
    ''' </summary>
    Private Sub Chip_Banditi_wifi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        MyBase.Dispose()
    End Sub

End Class
