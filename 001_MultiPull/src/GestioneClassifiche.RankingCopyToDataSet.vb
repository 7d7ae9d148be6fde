' Replaces one group's rows in the shared ranking table ds_classifica with the rows of a working
' DataTable. The single method first removes every existing row that belongs to the selected race,
' group code and group name, then appends a copy of each working row, column by column. Both
' tables must share the column names used here. Callers build dt_lavorazione first and call this
' method to publish it into ds_classifica.
Imports Module1
Imports Microsoft.VisualBasic.FileIO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports Newtonsoft.Json
Imports System.Net.Mail
Imports System.Math
Imports System.Linq
Imports GrapeCity.ActiveReports.Export.Excel.Section

Partial Public Class GestioneClassifiche
    ''' <summary>
    ''' Acts as a replace for one group: for gara_sel 3, codice 12, nome "A", rows with gara 3,
    ''' cod_gruppo 12 and gruppo "A" go, while rows of race 3 in other groups stay. The inserted
    ''' rows take gara, cod_gruppo and gruppo from dt_lavorazione, not from these parameters.
    ''' </summary>
    Public Shared Sub serv_copio_dt_classifica_su_ds(dt_lavorazione As DataTable, codice As Integer, nome As String, gara_sel As Integer)
        ' Walks backwards because each accepted delete removes the row from the collection at
        ' once, which shifts the indexes of later rows; going forward would skip rows.
        For i As Integer = ds_classifica.Rows.Count - 1 To 0 Step -1
            ' The three tests are compared as Object values and combined with And, so all three
            ' are evaluated for every row. A row is removed only when all of them match.
            If ds_classifica.Rows(i).Item("gara") = gara_sel And ds_classifica.Rows(i).Item("cod_gruppo") = codice And ds_classifica.Rows(i).Item("gruppo") = nome Then
                ds_classifica.Rows(i).Delete()
                ' Accepting the change turns the delete into a real removal, so the row leaves
                ' Rows straight away. This call commits all pending changes on ds_classifica, not
                ' just this delete.
                ds_classifica.AcceptChanges()
            End If
        Next
        ' With an empty working table the group is only cleared and nothing new is added.
        If dt_lavorazione.Rows.Count > 0 Then
            For Each row0 As DataRow In dt_lavorazione.Rows

                ' NewRow gives a row with the ds_classifica schema and column defaults. Every
                ' column named below must exist in both tables, or the lookup fails.
                Dim newrow0 As DataRow = ds_classifica.NewRow
                newrow0("gruppo") = row0("gruppo")
                newrow0("serie_rif") = row0("serie_rif")
                newrow0("specialita") = row0("specialita")
                newrow0("gara") = row0("gara")
                newrow0("cod_gruppo") = row0("cod_gruppo")
                newrow0("posizione") = row0("posizione")
                If IsDBNull(row0("nome")) = False Then
                    ' Apostrophes in the name are swapped for "?". A null name is not copied, so
                    ' the column keeps its default.
                    newrow0("nome") = Replace(row0("nome"), Chr(39), "?")
                End If
                newrow0("pettorale") = row0("pettorale")
                newrow0("totale") = row0("totale")
                newrow0("serie1") = row0("serie1")
                newrow0("serie2") = row0("serie2")
                newrow0("serie3") = row0("serie3")
                newrow0("serie4") = row0("serie4")
                newrow0("serie5") = row0("serie5")
                newrow0("serie6") = row0("serie6")
                newrow0("serie7") = row0("serie7")
                newrow0("serie8") = row0("serie8")
                newrow0("flag") = row0("flag")
                newrow0("n_piattelli") = row0("n_piattelli")
                newrow0("tot_qualifica") = row0("tot_qualifica")
                newrow0("tot_finale") = row0("tot_finale")
                newrow0("record") = row0("record")
                newrow0("shoot_off_qua") = row0("shoot_off_qua")
                newrow0("shoot_off_fin") = row0("shoot_off_fin")
                newrow0("cod_atleta") = row0("cod_atleta")
                newrow0("issf_id") = row0("issf_id")
                newrow0("status") = row0("status")
                newrow0("sesso") = row0("sesso")
                newrow0("premiato") = row0("premiato")
                newrow0("desgara") = row0("desgara")
                newrow0("rank") = row0("rank")
                newrow0("caratteristica") = row0("caratteristica")
                newrow0("criterio") = row0("criterio")
                newrow0("naz") = row0("naz")
                newrow0("team") = row0("team")
                newrow0("shf1") = row0("shf1")
                newrow0("shf2") = row0("shf2")
                newrow0("shf3") = row0("shf3")
                newrow0("shf4") = row0("shf4")
                newrow0("shf5") = row0("shf5")
                newrow0("shq1") = row0("shq1")
                newrow0("shq2") = row0("shq2")
                newrow0("shq3") = row0("shq3")
                newrow0("shq4") = row0("shq4")
                newrow0("shq5") = row0("shq5")
                newrow0("medal") = row0("medal")
                newrow0("shm") = row0("shm")
                newrow0("cb") = row0("cb")
                newrow0("CB1") = row0("CB1")
                newrow0("CB2") = row0("CB2")
                newrow0("CB3") = row0("CB3")
                newrow0("CB4") = row0("CB4")
                newrow0("CB5") = row0("CB5")
                newrow0("CB6") = row0("CB6")
                newrow0("CB7") = row0("CB7")
                newrow0("CB8") = row0("CB8")
                newrow0("team_speciale") = row0("team_speciale")
                newrow0("tot_qualifica_vista") = row0("tot_qualifica_vista")
                newrow0("tot_finale_vista") = row0("tot_finale_vista")
                newrow0("tot_medal_vista") = row0("tot_medal_vista")
                newrow0("ingara") = row0("ingara")
                newrow0("CBF") = row0("CBF")
                newrow0("tipo_finale") = row0("tipo_finale")
                newrow0("S1") = row0("S1")
                newrow0("S2") = row0("S2")
                newrow0("sh1") = row0("sh1")
                newrow0("sh2") = row0("sh2")
                newrow0("tot_semi1_vista") = row0("tot_semi1_vista")
                newrow0("tot_semi2_vista") = row0("tot_semi2_vista")
                newrow0("tot_MB_vista") = row0("tot_MB_vista")
                newrow0("tot_MG_vista") = row0("tot_MG_vista")
                ' Added rows are not accepted here, so they stay in the Added state, unlike the
                ' deletions above.
                ds_classifica.Rows.Add(newrow0)
            Next
        End If
    End Sub


End Class
