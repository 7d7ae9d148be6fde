' Wraps the program's data access: the SqlCe helpers run text commands on the shared
' connessione_db, which they never open or close, so it must already be open, while the Jet
' helpers open their own connection to EPCLASS.Mdb on a given machine's share. The delete_ds_*
' methods remove one race's rows from the shared in-memory tables, and estrai_tutto_con_verifica
' gates estrai_tutto on the selected day belonging to the selected race.
Imports System.Data.OleDb
Imports System.Data.SqlServerCe
Imports Multi_Pull.Module1
Imports Multi_Pull.DBParser
Imports Multi_Pull.Utility
Partial Public Class U_OpenDB

    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(U_OpenDB))

    ''' <summary>
    ''' Rows are appended to the caller's table, so a table that is passed in with rows keeps them;
    ''' on failure the error is logged and shown, and dt keeps whatever had loaded.
    ''' </summary>
    Public Shared Sub GetTable_dataset(ByVal SelectCommandText As String, ByRef dt As DataTable)
        Dim cmd As New SqlCeCommand(SelectCommandText, connessione_db)
        Try
            dt.Load(cmd.ExecuteReader())
        Catch ex As Exception
            cmd.Dispose()
            log.Error(ex)
            MessageBox.Show(ex.Message)
        Finally

            cmd.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Returns the ExecuteNonQuery row count; on failure nmody stays at its default 0, so callers
    ''' cannot tell a failed command from one that changed no rows.
    ''' </summary>
    Public Shared Function operate_db_multi(ByVal para_db As U_OpenDB.parametri_operate_db) As Integer
        Dim cmd As New SqlCeCommand(para_db.query_operate, connessione_db)
        Dim nmody As Integer
        Try
            nmody = cmd.ExecuteNonQuery()
        Catch ex As Exception
            log.Error(para_db.query_operate, ex)
            cmd.Dispose()
            MessageBox.Show(ex.Message)
        Finally
            cmd.Dispose()
        End Try
        Return nmody
    End Function


    ''' <summary>
    ''' Never returns Nothing: on failure the message is shown, nothing is logged, and an empty or
    ''' partly loaded table comes back.
    ''' </summary>
    Public Shared Function GetTable(ByVal SelectCommandText As String) As DataTable


        Dim r As New DataTable

        Dim cmd As New SqlCeCommand(SelectCommandText, connessione_db)
        Try

            r.Load(cmd.ExecuteReader())


        Catch ex As Exception
            cmd.Dispose()

            MessageBox.Show(ex.Message)
        Finally

            cmd.Dispose()
        End Try

        Return r
    End Function

    Public Shared Function GetTableCLASS(ByVal SelectCommandText As String, monitor As String) As DataTable
        Dim r As New DataTable
        ' The path is built as \\<monitor>\classifiche\EPCLASS.Mdb, so monitor must be a host name
        ' or IP that shares that folder.
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\" + monitor + "\classifiche\EPCLASS.Mdb;Persist Security Info=True")
        Dim cmd As New OleDbCommand(SelectCommandText, conn)
        Try
            conn.Open()
            r.Load(cmd.ExecuteReader())
        Catch ex As Exception

            cmd.Dispose()
            MessageBox.Show(ex.Message)
        Finally
            cmd.Dispose()
            ' The connection is closed and disposed only when it reached the Open state.
            If Not conn Is Nothing And conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If


        End Try
        Return r
    End Function


    ''' <summary>
    ''' Empties classifiche_c on the target machine; returns True only when the delete ran without
    ''' an exception, otherwise False after showing the message.
    ''' </summary>
    Public Shared Function CancellaTableCLASS(ByVal address_ip As String) As Boolean
        Dim r As Boolean
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=\\" + address_ip + "\classifiche\EPCLASS.Mdb;Persist Security Info=True")
        Dim cmd As New OleDbCommand()
        Try
            conn.Open()
            With cmd
                .CommandText = "delete * from classifiche_c"
                .Connection = conn
            End With
            cmd.ExecuteNonQuery()
            r = True


        Catch ex As Exception


            MessageBox.Show(ex.Message)
        Finally


            If Not conn Is Nothing And conn.State = ConnectionState.Open Then
                conn.Close()
                conn.Dispose()
            End If


        End Try
        Return r
    End Function


    Public Shared Sub delete_ds_tiratori(ByVal gara As Integer)

        If ds_tiratori.Rows.Count > 0 Then
            ' Walks backwards so that rows dropped from the collection do not shift the indexes
            ' still to be visited.
            For i As Integer = (ds_tiratori.Rows.Count - 1) To 0 Step -1

                If ds_tiratori.Item(i).Item("gara") = gara Then
                    ds_tiratori.Rows(i).Delete()
                    ' AcceptChanges after Delete takes the row out of Rows at once; it also
                    ' commits every other pending change in ds_tiratori, so a later update will
                    ' not see them.
                    ds_tiratori.AcceptChanges()

                End If
            Next
        End If
    End Sub

    Public Shared Sub delete_ds_squadre(ByVal gara As Integer, ByVal orario As String)
        ' "AM" keeps rows whose orario is 0, "PM" those whose orario is 1, and any other value
        ' removes every row of the race, whatever its orario, including null.
        Select Case orario
            Case "AM"
                If ds_squadre.Rows.Count > 0 Then
                    For i As Integer = (ds_squadre.Rows.Count - 1) To 0 Step -1
                        ' Rows with a null orario are skipped here, so an AM or PM call never
                        ' removes them.
                        If Not IsDBNull(ds_squadre.Item(i).Item("orario")) Then
                            If ds_squadre.Item(i).Item("gara") = gara And ds_squadre.Item(i).Item("orario") = 0 Then
                                ds_squadre.Rows(i).Delete()
                                ds_squadre.AcceptChanges()

                            End If

                        End If
                    Next
                End If
            Case "PM"
                If ds_squadre.Rows.Count > 0 Then
                    For i As Integer = (ds_squadre.Rows.Count - 1) To 0 Step -1
                        If Not IsDBNull(ds_squadre.Item(i).Item("orario")) Then
                            If ds_squadre.Item(i).Item("gara") = gara And ds_squadre.Item(i).Item("orario") = 1 Then
                                ds_squadre.Rows(i).Delete()
                                ds_squadre.AcceptChanges()

                            End If

                        End If
                    Next
                End If
            Case Else
                If ds_squadre.Rows.Count > 0 Then
                    For i As Integer = (ds_squadre.Rows.Count - 1) To 0 Step -1

                        If ds_squadre.Item(i).Item("gara") = gara Then
                            ds_squadre.Rows(i).Delete()
                            ds_squadre.AcceptChanges()

                        End If
                    Next
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Same backward delete-and-accept loop as delete_ds_tiratori, applied to ds_odt.
    ''' </summary>
    Public Shared Sub delete_ds_odt(ByVal gara As Integer)

        If ds_odt.Rows.Count > 0 Then
            For i As Integer = (ds_odt.Rows.Count - 1) To 0 Step -1

                If ds_odt.Item(i).Item("gara") = gara Then
                    ds_odt.Rows(i).Delete()
                    ds_odt.AcceptChanges()

                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same loop for ds_risultati, with the same effect of committing the table's other pending
    ''' changes.
    ''' </summary>
    Public Shared Sub delete_ds_risultati(ByVal gara As Integer)

        If ds_risultati.Rows.Count > 0 Then
            For i As Integer = (ds_risultati.Rows.Count - 1) To 0 Step -1

                If ds_risultati.Item(i).Item("gara") = gara Then
                    ds_risultati.Rows(i).Delete()
                    ds_risultati.AcceptChanges()

                End If
            Next
        End If
    End Sub
    Public Shared Sub estrai_tutto_con_verifica()
        ' vado a verificare se la gara selezionata è contenuta tra i giorni satabiliti dalla segreteria 
        Dim dtgg As New DataTable
        ' Loads every day row recorded for the selected race; with none, nothing is extracted.
        dtgg = GetTable("SELECT * FROM tab_gare_giorni WHERE gara = " & vg_gara_sel)

        If dtgg.Rows.Count > 0 Then
            'il giorno selezionato faccia parte dei giorni della gara
            Dim r() As DataRow = dtgg.Select("data_num='" & vg_ddg & "'")
            ' estrai_tutto runs only when a row's data_num matches vg_ddg as text, so the selected
            ' day must use the same format as data_num.
            If r.Length > 0 Then
                estrai_tutto()

            End If
        End If
    End Sub

End Class
