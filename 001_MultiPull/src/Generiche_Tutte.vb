' Helpers for forms: loading and resizing images without keeping their files open, checking
' whether a competitor's attributes meet any criterion of a team ranking stored in the database,
' and reading a device reply from one of two serial ports. analizza_ack_nack waits until the
' chosen port stops receiving and turns the reply into hex text. It keeps any bytes after the
' two-byte status in a buffer that lasts beyond the call. It then reports the result through the
' menu text, the log and the appo_num flag.
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Data.SqlServerCe

Public Class Generiche_Tutte

    ''' <summary>
    ''' Returns the help icon from the Miscellaneus folder under the application directory, scaled
    ''' to the button size. Width and height are strings passed through CInt, so text that is not a
    ''' number throws. The scaled Bitmap is a new image, so it stays valid after both Using blocks
    ''' dispose the loaded image and its copy, and the caller owns it.
    ''' </summary>
    Public Shared Function Immagine_Pulsante_Help(button_with As String, button_height As String)
        Dim path_immagine As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/helpicona.jpeg")
        Using immagine_file As Image = Image.FromFile(path_immagine)
            Using immagine_originale As New Bitmap(immagine_file)
                Dim immagine_ridotta As New Bitmap(immagine_originale, CInt(button_with), CInt(button_height))
                Return immagine_ridotta
            End Using
        End Using
    End Function

    ''' <summary>
    ''' A copy of the picture in the file at percorso, so the file is not kept open while the
    ''' picture is shown.
    ''' </summary>
    Public Shared Function carico_immagine(ByVal percorso As String) As Bitmap
        Using origine As New Bitmap(percorso)
            Return New Bitmap(origine)
        End Using
    End Function

    ''' <summary>
    ''' Shows a new image in the picture box and releases the one it replaces (an image from a file
    ''' keeps that file open while it lives).
    ''' </summary>
    Public Shared Sub sostituisco_immagine(ByVal pb As PictureBox, ByVal nuova As Image)
        Dim vecchia As Image = pb.Image
        pb.Image = nuova
        ' The identity check stops the method from disposing the image it has just shown when the
        ' same image is passed in again.
        If vecchia IsNot Nothing AndAlso vecchia IsNot nuova Then vecchia.Dispose()
    End Sub

    ''' <summary>
    ''' Returns 1 when at least one criterion row of ranking cod_class matches, and 0 otherwise.
    ''' Each row's tipo_criterio chooses the argument to compare with cod_criterio: CAT with cat,
    ''' SP1 with sp1, YER with yer, and so on. Empty arguments never match. For example, rows
    ''' (CAT,"M") and (CLU,"X") with cat "J" and clu "X" give 1 on the second row. A code of zero or
    ''' less gives 0 without querying.
    ''' </summary>
    Public Shared Function verifico_appartenenza_team(ByVal codice_class_team As Integer, ByVal cat As String, ByVal qua As String, ByVal noc As String, ByVal sp1 As String, ByVal sp2 As String, ByVal sp3 As String, ByVal clu As String, ByVal yer As String)
        Dim ok As Integer = 0
        If codice_class_team > 0 Then
            Dim dt2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class= " & codice_class_team)
            If dt2.Rows.Count > 0 Then
                For k As Integer = 0 To dt2.Rows.Count - 1
                    If dt2.Rows(k).Item("tipo_criterio") = "CAT" Then
                        If Not String.IsNullOrEmpty(cat) Then
                            If dt2.Rows(k).Item("cod_criterio") = cat Then
                                ' One match is enough, so the remaining criteria are not scanned.
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "QUA" Then
                        If Not String.IsNullOrEmpty(qua) Then
                            If dt2.Rows(k).Item("cod_criterio") = qua Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "NOC" Then
                        If Not String.IsNullOrEmpty(noc) Then
                            If dt2.Rows(k).Item("cod_criterio") = noc Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "SP1" Then
                        If Not String.IsNullOrEmpty(sp1) Then
                            If dt2.Rows(k).Item("cod_criterio") = sp1 Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "SP2" Then
                        If Not String.IsNullOrEmpty(sp2) Then
                            If dt2.Rows(k).Item("cod_criterio") = sp2 Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "SP3" Then
                        If Not String.IsNullOrEmpty(sp3) Then
                            If dt2.Rows(k).Item("cod_criterio") = sp3 Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "CLU" Then
                        If Not String.IsNullOrEmpty(clu) Then
                            If dt2.Rows(k).Item("cod_criterio") = clu Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                    If dt2.Rows(k).Item("tipo_criterio") = "YER" Then
                        If Not String.IsNullOrEmpty(yer) Then
                            If dt2.Rows(k).Item("cod_criterio") = yer Then
                                ok = 1 : Exit For
                            End If
                        End If
                    End If
                Next
            End If
        End If
        Return ok
    End Function


End Class

Public Class U_analizza_ack_nack

    ''' <summary>
    ''' Holds both ports, but only the one chosen by n_seriale_1_o_2 is read.
    ''' </summary>
    Public Class seriali_analizza
        Public seriale1 As System.IO.Ports.SerialPort
        Public seriale2 As System.IO.Ports.SerialPort
    End Class

    ''' <summary>
    ''' Settings for one check: the texts for a positive or negative reply, an optional delay shown
    ''' on barra_delay after success, and the port to read (1 means seriale1, any other value means
    ''' seriale2).
    ''' </summary>
    Public Class Parametri_ACK_NACK
        Public messaggio_positivo As String
        Public messaggio_negativo As String
        Public m_delay As Integer
        Public barra_delay As ProgressBar
        Public n_seriale_1_o_2 As Integer
    End Class

    Public Shared Sub analizza_ack_nack(ByVal para_gen_1 As Parametri_ACK_NACK, ByVal seriali1_2 As seriali_analizza)

        Dim coda_atr_appo As Integer = 0
        Dim tempo_inter As Integer = 0
        Dim corpo_messaggio_ricevuto As String = ""
        ' Polls every 100 ms for at most 40 rounds, about four seconds. The reply counts as
        ' complete once the queued byte count is nonzero and unchanged between two polls, for
        ' example 5 then 5 again. Setting tempo_inter to 40 ends the loop early.
        Do While tempo_inter <> 40
            System.Threading.Thread.Sleep(100)
            If para_gen_1.n_seriale_1_o_2 = 1 Then
                If coda_atr_appo > 0 And coda_atr_appo = seriali1_2.seriale1.BytesToRead Then
                    tempo_inter = 40
                Else
                    coda_atr_appo = seriali1_2.seriale1.BytesToRead
                    tempo_inter += 1
                End If
            Else
                If coda_atr_appo > 0 And coda_atr_appo = seriali1_2.seriale2.BytesToRead Then
                    tempo_inter = 40
                Else
                    coda_atr_appo = seriali1_2.seriale2.BytesToRead
                    tempo_inter += 1
                End If

            End If
        Loop


        ' One more pause lets late bytes join the reply. With 0 bytes the array is empty and Read
        ' asks for nothing.
        System.Threading.Thread.Sleep(100)
        If para_gen_1.n_seriale_1_o_2 = 1 Then
            coda_atr_appo = seriali1_2.seriale1.BytesToRead
        Else
            coda_atr_appo = seriali1_2.seriale2.BytesToRead
        End If
        Dim buffer_ricevuto(coda_atr_appo - 1) As Byte
        If para_gen_1.n_seriale_1_o_2 = 1 Then
            seriali1_2.seriale1.Read(buffer_ricevuto, 0, coda_atr_appo)
        Else
            seriali1_2.seriale2.Read(buffer_ricevuto, 0, coda_atr_appo)
        End If

        ' Hex drops the leading zero below 16, so one is added to keep two characters per byte:
        ' bytes 6, 4, 26 become "06041A".
        For i As Integer = 0 To coda_atr_appo - 1
            If Len(Hex(buffer_ricevuto(i))) = 1 Then
                corpo_messaggio_ricevuto += "0" & Hex(buffer_ricevuto(i))
            Else
                corpo_messaggio_ricevuto += Hex(buffer_ricevuto(i))
            End If
        Next

        If Len(corpo_messaggio_ricevuto) >= 4 Then
            ' Hex characters from the fifth on are the bytes after the status. While the flag is
            ' not 1, they replace the buffer and the flag is set, and each later tail is appended.
            ' Port 1 uses coda_atr and indice_coda_atr, and port 2 uses coda_atr1 and
            ' indice_coda_atr1.
            If Len(corpo_messaggio_ricevuto) > 4 Then
                If para_gen_1.n_seriale_1_o_2 = 1 Then
                    If indice_coda_atr = 1 Then
                        coda_atr &= Mid(corpo_messaggio_ricevuto, 5, Len(corpo_messaggio_ricevuto) - 4)
                    Else
                        coda_atr = Mid(corpo_messaggio_ricevuto, 5, Len(corpo_messaggio_ricevuto) - 4)
                        indice_coda_atr = 1
                    End If
                Else
                    If indice_coda_atr1 = 1 Then
                        coda_atr1 &= Mid(corpo_messaggio_ricevuto, 5, Len(corpo_messaggio_ricevuto) - 4)
                    Else
                        coda_atr1 = Mid(corpo_messaggio_ricevuto, 5, Len(corpo_messaggio_ricevuto) - 4)
                        indice_coda_atr1 = 1
                    End If
                End If

            End If

            ' Status 06 then 04 is positive and leaves appo_num at 0. Any other pair is negative
            ' and sets it to 1.
            If Mid(corpo_messaggio_ricevuto, 1, 2) = "06" And Mid(corpo_messaggio_ricevuto, 3, 2) = "04" Then ' Positivo
                epmenu.SetText(para_gen_1.messaggio_positivo)
                epmenu.Setlog(para_gen_1.messaggio_positivo)
                appo_num = 0
                If para_gen_1.m_delay > 0 Then
                    Dim params_barra As New U_Delay.parametri_delay
                    params_barra.delay = para_gen_1.m_delay
                    U_Delay.crea_barra_delay(para_gen_1.barra_delay, params_barra)
                End If
            Else ' Negativo
                epmenu.SetText(para_gen_1.messaggio_negativo)
                epmenu.Setlog(para_gen_1.messaggio_negativo)
                appo_num = 1
            End If
        Else
            ' A reply shorter than two bytes shows and logs the error text and counts as failure.
            epmenu.SetText(Global.Resources.Master.Resources.stringhe.Com_errore)
            epmenu.Setlog(Global.Resources.Master.Resources.stringhe.Com_errore)
            appo_num = 1
        End If
    End Sub
End Class
