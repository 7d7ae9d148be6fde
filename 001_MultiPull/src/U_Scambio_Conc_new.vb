' Sends one message to a device on serial port 1 or 2, then waits for its reply and sets the
' shared flag_scambio_concentratore to 1 only when an ACK (06) followed by EOT (04) arrives. The
' caller picks the port in parametri_scambio_conc_new and passes both ports in seriali. A closed
' port is first opened from the shared vg_porta and vg_baud settings. Incoming bytes are turned
' into hex text, two characters per byte, and joined after any leftover text that an earlier call
' kept for that port in coda_atr or coda_atr1. Text still unmatched at timeout, or found before an
' ACK, is stored back there so the next call starts from it.
Imports MultiPullObjectModelSpotLight.U_MasterKeys
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Net.Sockets

Public Class U_Scambio_Conc_new


    ''' <summary>
    ''' msg_da_spedire is written to the port unchanged by SerialPort.Write, and n_seriale_1_o_2
    ''' chooses the port: 1 for seriale1, 2 for seriale2.
    ''' </summary>
    Public Class parametri_scambio_conc_new
        Public msg_da_spedire As String
        Public n_seriale_1_o_2 As Integer

    End Class
    
    ''' <summary>
    ''' Both ports travel together and the method uses only the one chosen in the parameters.
    ''' </summary>
    Public Class seriali
        Public seriale1 As SerialPort
        Public seriale2 As SerialPort

    End Class

    ''' <summary>
    ''' Nothing is returned: callers read flag_scambio_concentratore after the call, and messages go
    ''' to epmenu through SetText and Setlog.
    ''' </summary>
    Public Shared Sub scambio_conc_new(ByVal para_gen_2 As parametri_scambio_conc_new, ByVal seriali1_2 As seriali)

        flag_oncomm = 1

        epmenu.Timer1.Enabled = False

        Dim lettura_multi_pull As String = ""
        Dim lettura_multi_pull1 As String = ""

        Dim inizio As Integer
        Dim inizio1 As Integer

        Dim ci As Integer
        Dim c As Integer
        Dim ci1 As Integer
        Dim c2 As Integer
        Dim c3 As Integer

        Dim bytesToread As Integer = 0

        Dim ricevi_dati() As Byte

        ' Cleared first so that every early Exit Sub below leaves the result at 0.
        flag_scambio_concentratore = 0

        Select Case para_gen_2.n_seriale_1_o_2

            Case 1

                ' The port is opened only when it is closed and a port number is configured, and
                ' the name is built from that number, e.g. 3 gives "COM3".
                If seriali1_2.seriale1.IsOpen = False And vg_porta1 > 0 Then

                    seriali1_2.seriale1.BaudRate = vg_baud1
                    seriali1_2.seriale1.PortName = "COM" & vg_porta1

                    Try
                        seriali1_2.seriale1.Open()

                    Catch ex As Exception

                        seriali1_2.seriale1.Close()
                        ' After a failed open the port number becomes 0, so later calls skip
                        ' opening and go straight to the closed-port message.
                        vg_porta1 = 0

                    End Try

                End If

                If seriali1_2.seriale1.IsOpen = True Then
                    seriali1_2.seriale1.Write(para_gen_2.msg_da_spedire)
                Else

                    'chiedo reset dispositivo
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_chiusa1)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_chiusa1)

                    ' Ends with flag_scambio_concentratore still 0.
                    Exit Sub

                End If

            Case 2

                If seriali1_2.seriale2.IsOpen = False And vg_porta2 > 0 Then

                    seriali1_2.seriale2.BaudRate = vg_baud1
                    seriali1_2.seriale2.PortName = "COM" & vg_porta2

                    Try
                        seriali1_2.seriale2.Open()

                    Catch ex As Exception

                        seriali1_2.seriale2.Close()
                        vg_porta2 = 0

                    End Try

                End If

                If seriali1_2.seriale2.IsOpen = True Then
                    seriali1_2.seriale2.Write(para_gen_2.msg_da_spedire)
                    Beep()
                Else
                    'chiedo reset dispositivo
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_chiusa2)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_chiusa2)

                    Exit Sub

                End If

        End Select

        ' Polls every 100 ms for up to 40 passes, about 4 s, until more than one byte is waiting;
        ' setting ci to 40 makes Next step past the bound and end the loop.
        For ci = 1 To 40
            Threading.Thread.Sleep(100)
            If para_gen_2.n_seriale_1_o_2 = 1 Then
                If seriali1_2.seriale1.BytesToRead > 1 Then
                    bytesToread = seriali1_2.seriale1.BytesToRead
                    ci = 40
                End If
            Else
                If seriali1_2.seriale2.BytesToRead > 1 Then
                    bytesToread = seriali1_2.seriale2.BytesToRead
                    ci = 40
                End If
            End If
        Next

        ' Fewer than two bytes counts as no reply.
        If bytesToread < 2 Then
            epmenu.SetText(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
            epmenu.Setlog(Resources.Master.Resources.stringhe.Com_noresponse & " STX")
            Exit Sub
        End If
        ' Only the bytes counted above are read after this pause, and anything arriving later
        ' stays in the port buffer for the collecting loop further down.
        Threading.Thread.Sleep(100)

        ReDim ricevi_dati(0 To bytesToread - 1)

        If para_gen_2.n_seriale_1_o_2 = 1 Then
            seriali1_2.seriale1.Read(ricevi_dati, 0, bytesToread)
        Else
            seriali1_2.seriale2.Read(ricevi_dati, 0, bytesToread)
        End If


        ' Hex gives no leading zero, so the pad keeps two characters per byte (6 gives "06", 255
        ' gives "FF"), and the pair comparisons below rely on that.
        For c = 0 To bytesToread - 1

            If Len(Hex(ricevi_dati(c))) = 1 Then
                lettura_multi_pull = lettura_multi_pull & "0" & Hex(ricevi_dati(c))
            Else
                lettura_multi_pull = lettura_multi_pull & Hex(ricevi_dati(c))
            End If

        Next

        ' Leftover text from an earlier call on the same port is put in front and then cleared, so
        ' it is used once.
        If para_gen_2.n_seriale_1_o_2 = 1 Then
            If indice_coda_atr > 0 Then
                lettura_multi_pull = coda_atr & lettura_multi_pull
                indice_coda_atr = 0
                coda_atr = ""
            End If
        Else
            If indice_coda_atr1 > 0 Then
                lettura_multi_pull = coda_atr1 & lettura_multi_pull
                indice_coda_atr1 = 0
                coda_atr1 = ""
            End If
        End If

        ' A reply of exactly two bytes, counting any leftover, is decided at once: "0604"
        ' succeeds, "1504" shows the not-ok message, anything else shows the error message.
        If Len(lettura_multi_pull) = 4 Then

            If Mid(lettura_multi_pull, 1, 2) = "06" And Mid(lettura_multi_pull, 3, 2) = "04" Then

                flag_scambio_concentratore = 1

            Else
                If Mid(lettura_multi_pull, 1, 2) = "15" And Mid(lettura_multi_pull, 3, 2) = "04" Then

                    'chiedo reset dispositivo
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_nook)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_nook)


                    Exit Sub
                Else

                    'chiedo reset dispositivo
                    epmenu.SetText(Resources.Master.Resources.stringhe.Com_errore)
                    epmenu.Setlog(Resources.Master.Resources.stringhe.Com_errore)

                    Exit Sub
                End If
            End If
        Else


            ' Longer replies are collected for up to 60 passes of 100 ms, about 6 s, with each new
            ' chunk appended to the text already read.
            For ci = 1 To 60

                'controllo coda
                'accodo
                'esamino da 1


                System.Threading.Thread.Sleep(100)
                If para_gen_2.n_seriale_1_o_2 = 1 Then
                    bytesToread = seriali1_2.seriale1.BytesToRead
                Else
                    bytesToread = seriali1_2.seriale2.BytesToRead
                End If

                If bytesToread > 0 Then
                    ReDim ricevi_dati(0 To bytesToread - 1)

                    If para_gen_2.n_seriale_1_o_2 = 1 Then
                        seriali1_2.seriale1.Read(ricevi_dati, 0, bytesToread)
                    Else
                        seriali1_2.seriale2.Read(ricevi_dati, 0, bytesToread)
                    End If

                    For c = 0 To bytesToread - 1

                        If Len(Hex(ricevi_dati(c))) = 1 Then
                            lettura_multi_pull1 = lettura_multi_pull1 & "0" & Hex(ricevi_dati(c))
                        Else
                            lettura_multi_pull1 = lettura_multi_pull1 & Hex(ricevi_dati(c))
                        End If

                    Next

                    If Len(lettura_multi_pull1) > 0 Then
                        lettura_multi_pull = lettura_multi_pull & lettura_multi_pull1
                        lettura_multi_pull1 = ""
                    End If


                End If

                inizio = Len(lettura_multi_pull)

                ' An odd length drops the first character so that the text splits into byte pairs
                ' again.
                If inizio Mod 2 > 0 Then
                    lettura_multi_pull = Mid(lettura_multi_pull, 2, inizio - 1)
                End If

                ' Leading "FF" and "00" pairs are stripped, at most one per byte, stopping at the
                ' first other pair, e.g. "FF000604" becomes "0604"; the length passed to Mid may
                ' exceed what is left, which Mid simply clips.
                For c2 = 1 To inizio Step 2

                    If Mid(lettura_multi_pull, 1, 2) = "FF" Or Mid(lettura_multi_pull, 1, 2) = "00" Then

                        lettura_multi_pull = Mid(lettura_multi_pull, 3, inizio - 2)

                    Else

                        Exit For

                    End If

                Next

                inizio = Len(lettura_multi_pull)

                ' The pair is looked for two characters past c3, from c3 = -1 so that a reply left
                ' as a bare ACK/EOT once its padding is stripped is found too. On a match c keeps
                ' the position of the byte before it, and ci = 333 ends the outer loop.
                For c3 = -1 To inizio Step 2

                    If inizio >= 4 And Mid(lettura_multi_pull, c3 + 2, 2) = "06" And Mid(lettura_multi_pull, c3 + 4, 2) = "04" Then
                        ci1 = 1
                        c = c3
                        ci = 333

                        Exit For

                    ElseIf inizio >= 4 And Mid(lettura_multi_pull, c3 + 2, 2) = "15" And Mid(lettura_multi_pull, c3 + 4, 2) = "04" Then

                        ' A NAK also ends the wait, but ci1 stays 0, so the flag stays 0 and no
                        ' leftover is stored.
                        c = c3
                        ci = 333
                        'non lo gestisco e ritorno a "messaggio in arrivo in scrittura NOK

                        Exit For

                    End If

                Next

                ' ci can equal 60 here only on the last pass without a match, because a match sets
                ' it to 333, so inizio1 marks a timeout.
                If ci = 60 Then
                    inizio1 = 1
                End If

            Next

            ' On timeout the whole collected text becomes the port's leftover for the next call.
            If inizio1 = 1 Then

                'sono qui e ancora non ho il dato completo nella coda
                epmenu.SetText(Resources.Master.Resources.stringhe.Com_riprova & "...")
                epmenu.Setlog(Resources.Master.Resources.stringhe.Com_riprova & "...")

                If para_gen_2.n_seriale_1_o_2 = 1 Then
                    coda_atr = lettura_multi_pull
                    indice_coda_atr = 1
                Else
                    coda_atr1 = lettura_multi_pull
                    indice_coda_atr1 = 1
                End If


            Else

                ' On an ACK the text before the pair is kept as leftover: for "41420604" the ACK
                ' is at position 5, c is 3, and "4142" is saved; an ACK at the start gives c = -1
                ' and an empty leftover.
                If ci1 = 1 Then
                    flag_scambio_concentratore = 1

                    If para_gen_2.n_seriale_1_o_2 = 1 Then
                        coda_atr = Mid(lettura_multi_pull, 1, c + 1)
                        indice_coda_atr = 1
                    Else
                        coda_atr1 = Mid(lettura_multi_pull, 1, c + 1)
                        indice_coda_atr1 = 1
                    End If
                End If


            End If


        End If

        Exit Sub

    End Sub

End Class
