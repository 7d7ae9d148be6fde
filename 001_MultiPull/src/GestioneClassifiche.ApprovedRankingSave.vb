Imports System.Data.SqlServerCe

Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' Keeps an approved ranking in tab_classifiche, where the ceremony, the best-of rankings, the
    ''' scoreboards and the prize and flag reports read it: the rows of that competition and ranking
    ''' code are replaced by the ranking's rows (the columns both have).
    ''' </summary>
    Public Shared Sub salvo_classifica_approvata(ByVal dt As DataTable, ByVal gara As Integer, ByVal codice As Integer)
        Dim colonne_db As New List(Of String)
        Using cmd As New SqlCeCommand("SELECT * FROM tab_classifiche WHERE 1=0", connessione_db)
            Using lettore = cmd.ExecuteReader()
                For i As Integer = 0 To lettore.FieldCount - 1
                    If lettore.GetName(i).ToUpper <> "ID" Then colonne_db.Add(lettore.GetName(i))
                Next
            End Using
        End Using
        Dim colonne = colonne_db.Where(Function(c) dt.Columns.Contains(c)).ToList()
        Using cmd As New SqlCeCommand("DELETE FROM tab_classifiche WHERE gara=@gara AND cod_gruppo=@codice", connessione_db)
            cmd.Parameters.AddWithValue("@gara", gara)
            cmd.Parameters.AddWithValue("@codice", codice)
            cmd.ExecuteNonQuery()
        End Using
        Dim sql As String = "INSERT INTO tab_classifiche (" & String.Join(", ", colonne) & ") VALUES (" & String.Join(", ", colonne.Select(Function(c) "@" & c)) & ")"
        For Each r As DataRow In dt.Rows
            Using cmd As New SqlCeCommand(sql, connessione_db)
                For Each c In colonne
                    cmd.Parameters.AddWithValue("@" & c, r(c))
                Next
                cmd.ExecuteNonQuery()
            End Using
        Next
        ' The ranking's group joins the award order of the final parade (tab_parata) once, after the
        ' groups already in it.
        Dim parata As New DataTable
        Using cmd As New SqlCeCommand("SELECT cod_gruppo, ordine FROM tab_parata WHERE gara=@gara", connessione_db)
            cmd.Parameters.AddWithValue("@gara", gara)
            parata.Load(cmd.ExecuteReader())
        End Using
        If dt.Rows.Count > 0 AndAlso parata.Select("cod_gruppo=" & codice).Length = 0 Then
            Dim ultimo As Object = parata.Compute("MAX(ordine)", "")
            Using cmd As New SqlCeCommand("INSERT INTO tab_parata (gara, gruppo, cod_gruppo, ordine) VALUES (@gara, @gruppo, @codice, @ordine)", connessione_db)
                cmd.Parameters.AddWithValue("@gara", gara)
                cmd.Parameters.AddWithValue("@gruppo", dt.Rows(0)("gruppo"))
                cmd.Parameters.AddWithValue("@codice", codice)
                cmd.Parameters.AddWithValue("@ordine", If(IsDBNull(ultimo), 0, CInt(ultimo)) + 1)
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub
End Class
