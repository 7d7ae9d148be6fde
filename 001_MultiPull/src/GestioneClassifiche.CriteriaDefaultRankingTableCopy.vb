Imports log4net

Partial Public Class GestioneClassifiche

    Public Shared Function estraggo_criterio(criterio_class As String, criterio_tir As String, tipi_class As DataTable)

        ' funzione semplice dove cerco se il criterio di estrazione classifica e il criterio tirato installato appartengono allo stesso tipo
        Dim num_record As Integer
        num_record = 0
        Dim tip_rec_cl() As DataRow
        tip_rec_cl = tipi_class.Select("tipo_criterio= '" & criterio_class & "'")
        If tip_rec_cl.Length > 0 Then
            For k = 0 To tip_rec_cl.Length - 1
                ' Returns 1 on the first row of that type whose cod_criterio equals criterio_tir;
                ' no such row leaves 0.
                If tip_rec_cl(k)("cod_criterio") = criterio_tir Then
                    num_record = 1
                    Exit For
                End If
            Next
        End If
        Return num_record
    End Function

    Public Shared Function getDefaultClassificaGaraContextDT() As DataTable
        Try
            Dim classificheConfGaraContextList = getClassificheConfGaraContextList(False)

            ' Only the first configured ranking is used as the default.
            If classificheConfGaraContextList IsNot Nothing AndAlso classificheConfGaraContextList.Count > 0 Then
                'Estraggo la classifica con i giri del giorno
                Return estrai_classifica(classificheConfGaraContextList(0).Cod_class, vg_gara_sel, 1000, classificheConfGaraContextList(0).Criterio, vg_nome_class_estratta)
            End If
        Catch ex As Exception
            log.Error(ex)
        End Try

        ' Reached on an empty list or after a logged exception.
        Return Nothing
    End Function

    Public Shared Sub copio_tab(nome_tab As String, nome_recors_nchar As String, nome_records_int As String)
        ' subroutine generica per il copio di una tabella
        ' mi serve solo il nome della tabella e passo i nomi dei campi che devo copiare e se sono in formato numerico
        ' o negli altri casi in formato stringa
        ' per esempio dato che sono parametri stringhe di caratteri verranno passati i seguenti parametri
        ' codice;nome;associazione ... e così via dove separati per punto e virgola ci saranno i nomi dei campi carattere
        ' codice;origine;giri .... dove separati per punto e virgola ci saranno i nomi dei campi numerici
        ' possono essere passati tutti i parametri nei due formati oppure quelli stringa oppure solo quelli numerici, ma deciderà la sub come costruire il tutto
        Dim parametri As New U_OpenDB.parametri_operate_db
        Dim nome_campi_tab_char() As String
        Dim nome_campi_numerici() As String
        nome_campi_tab_char = Split(nome_recors_nchar, ";")
        nome_campi_numerici = Split(nome_records_int, ";")
        Dim dt As DataTable

        ' Rows are read from the competition vg_copia_gara and written back into the same table
        ' under vg_gara_sel.
        dt = U_OpenDB.GetTable("SELECT * FROM " & nome_tab & " WHERE gara=" & vg_copia_gara)

        If dt.Rows.Count > 0 Then
            For k = 0 To dt.Rows.Count - 1
                Dim query_ins As String
                ' Example with string names "codice;nome" and numeric name "giri": INSERT INTO
                ' t(gara, codice, nome, giri) values (5 ,'A' ,'B' ,3).
                query_ins = "INSERT INTO " & nome_tab & "(gara, "
                If nome_recors_nchar <> "" Then
                    For k1 = 0 To nome_campi_tab_char.Length - 1
                        query_ins = query_ins & nome_campi_tab_char(k1)
                        If k1 < nome_campi_tab_char.Length - 1 Then query_ins = query_ins & ", "
                    Next
                End If
                ' Add the comma between the two column lists only when both hold names, or the
                ' column list would get a doubled or trailing comma.
                If nome_recors_nchar <> "" And nome_campi_tab_char(0) <> "" Then
                    If nome_records_int <> "" Then query_ins = query_ins & ", "
                End If

                If nome_records_int <> "" Then
                    For k1 = 0 To nome_campi_numerici.Length - 1
                        query_ins = query_ins & nome_campi_numerici(k1)
                        If k1 < nome_campi_numerici.Length - 1 Then query_ins = query_ins & ", "
                    Next
                End If
                ' Values follow the column order exactly: the target gara, then the string fields,
                ' then the numeric fields.
                query_ins = query_ins & ") values (" & vg_gara_sel
                'qui di seguito inserisco i campi stringa, quindi messi tra apici
                For k1 = 0 To nome_campi_tab_char.Length - 1
                    If k1 = 0 Then
                        ' Split of an empty string gives one empty element, so an empty first name
                        ' means no string columns and no string values.
                        If nome_campi_tab_char(k1) = "" Then
                            Exit For
                        Else
                            ' Single quotes are doubled so that text values stay inside the SQL
                            ' string literal.
                            query_ins = query_ins & " ,'" & Replace(dt(k)(nome_campi_tab_char(k1)).ToString(), "'", "''") & "'"
                        End If
                    Else
                        If k1 < nome_campi_tab_char.Length - 1 Then
                            query_ins = query_ins & " ,'" & Replace(dt(k)(nome_campi_tab_char(k1)).ToString(), "'", "''") & "'"
                        Else
                            query_ins = query_ins & " ,'" & Replace(dt(k)(nome_campi_tab_char(k1)).ToString(), "'", "''") & "'"
                        End If
                    End If
                Next

                If nome_records_int <> "" Then
                    ' inserimento dei campi numerici
                    Dim val_punteggio
                    For k1 = 0 To nome_campi_numerici.Length - 1
                        If Not IsDBNull(dt(k)(nome_campi_numerici(k1))) Then
                            val_punteggio = Convert.ToString(dt(k)(nome_campi_numerici(k1)), System.Globalization.CultureInfo.InvariantCulture)
                        Else
                            val_punteggio = "NULL"
                        End If
                        If k1 = 0 Then
                            If nome_campi_numerici(k1) = "" Then
                                Exit For
                            Else
                                query_ins = query_ins & " ," & val_punteggio
                                ' With a single numeric column the last-column branch below is
                                ' never reached, so the values list is closed here.
                                If nome_campi_numerici.Length = 1 Then
                                    query_ins = query_ins & ")"
                                End If
                            End If
                        Else
                            If k1 < nome_campi_numerici.Length - 1 Then
                                query_ins = query_ins & " ," & val_punteggio
                            Else
                                query_ins = query_ins & " ," & val_punteggio & ")"
                            End If
                        End If
                    Next
                Else
                    ' With no numeric columns the string values end the list, so only the
                    ' parenthesis is added.
                    query_ins = query_ins & ")"
                End If
                parametri.query_operate = query_ins
                ' One insert runs per source row; no source rows means nothing is written.
                U_OpenDB.operate_db_multi(parametri)

            Next
        End If
    End Sub
End Class
