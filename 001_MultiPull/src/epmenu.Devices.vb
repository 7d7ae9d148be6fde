''' <summary>
''' The field transmitters' side of the main window's mesh reply handling (USB_timer_Tick).
''' </summary>
Partial Class epmenu

    ''' <summary>
    ''' While a transmitter screen (F_T_wifi, F_T_wifi_AG2W) is open, a results frame on the mesh is
    ''' one squad of the transmitter's memory, sent after its download command (0x18): the frame's
    ''' range and relay and, for each of the six stands, the 50 targets and the discipline go into
    ''' dt_nomi_remoto and dt_risultati_remoto, appo_num4 counts the squads and
    ''' flag_scambio_concentratore = 10 tells the screen a squad arrived. The frame carries no names
    ''' or bibs. Returns False, leaving the frame to the concentrator path, when no transmitter
    ''' screen is open.
    ''' </summary>
    Private Function ricevo_squadra_remota(ByVal messaggio As MultiPullMessage.model.Message) As Boolean
        If Not (Application.OpenForms.OfType(Of F_T_wifi)().Any() Or Application.OpenForms.OfType(Of F_T_wifi_AG2W)().Any()) Then Return False

        Dim campo As Integer = Val(MultiPullMessage.MessageFactoryAsync.getFieldValueAsString(messaggio, "CAMPO"))
        Dim batteria As Integer = Val(MultiPullMessage.MessageFactoryAsync.getFieldValueAsString(messaggio, "BATTERIA"))
        Dim disciplina As Integer = MultiPullMessage.MessageFactoryAsync.getFieldValueAsInt(messaggio, "DISCIPLINA")

        For Each riga As DataRow In dt_nomi_remoto.Select("n_campo=" & campo & " AND batteria=" & batteria)
            riga.Delete()
        Next
        For Each riga As DataRow In dt_risultati_remoto.Select("n_campo=" & campo & " AND batteria=" & batteria)
            riga.Delete()
        Next

        Dim nomi As DataRow = dt_nomi_remoto.NewRow
        nomi("n_campo") = campo
        nomi("batteria") = batteria
        nomi("desgara") = ""
        nomi("n_piattelli") = 25
        nomi("squadra") = batteria
        nomi("lab169") = ""
        nomi("gara") = 0
        For k As Integer = 1 To 6
            nomi("nome" & k) = ""
            nomi("naz_speso" & k) = ""
            nomi("bib" & k) = 0
            nomi("orario" & k) = ""

            Dim piattelli As String = piattelli_vuota
            Dim colpi() As Byte = MultiPullMessage.MessageFactoryAsync.getFieldValueAsBytes(messaggio, "PIATTELLI" & k)
            For t As Integer = 0 To colpi.Length - 1
                If colpi(t) >= &H30 And colpi(t) <= &H32 Then Mid(piattelli, t + 1, 1) = ChrW(colpi(t))
            Next
            Dim risultati As DataRow = dt_risultati_remoto.NewRow
            risultati("n_campo") = campo
            risultati("batteria") = batteria
            risultati("posizione") = k
            risultati("piattelli") = piattelli
            risultati("macchine") = macchine_vuota
            risultati("delay") = delay_vuota
            risultati("rt1") = rt_vuota
            risultati("rt2") = rt_vuota
            risultati("disciplina") = disciplina
            risultati("desgara") = ""
            dt_risultati_remoto.Rows.Add(risultati)
        Next
        dt_nomi_remoto.Rows.Add(nomi)
        dt_nomi_remoto.AcceptChanges()
        dt_risultati_remoto.AcceptChanges()

        appo_num4 += 1
        flag_scambio_concentratore = 10
        Return True
    End Function

End Class
