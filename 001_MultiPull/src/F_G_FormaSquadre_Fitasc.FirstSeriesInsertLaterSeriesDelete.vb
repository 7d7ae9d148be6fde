' Places a team's shooter in series 1 and clears that team's later series. It keeps the database
' table tab_squadre and the in-memory table ds_squadre in step. The insert routine works out a
' grid position from the teams already in series 1 and from the shooter's pedana. For one
' discipline it updates a matching existing row; otherwise it inserts through insert_squadra. The
' delete routine removes the team's rows outside series 1 from both stores.
Imports Multi_Pull.U_OpenDB
Imports log4net

Partial Public Class F_G_FormaSquadre_Fitasc
    Inherits System.Windows.Forms.Form

    Private Sub inserisco_tir_serie1(squadra_1 As Integer, pedana_1 As Integer, pettorale_1 As Integer, criterio_1 As String, naz_1 As String, team_1 As String, serie_1 As String, ampm As Integer)

        ' Position starts at 1,1 and is shifted only for disciplines nome_disciplina(9) and
        ' nome_disciplina(15); any other discipline inserts at 1,1.
        Dim vl_poscx, vl_poscy As Integer
        vl_poscx = 1
        vl_poscy = 1
        If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            ' Only teams with a lower squadra number in series 1 count toward how many columns
            ' come before this team.
            Dim myrows_serie1() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & 1 & "' AND squadra <" & CStr(squadra_1))
            If myrows_serie1.Length > 0 Then
                Dim dtb As DataTable = myrows_serie1.CopyToDataTable()
                Dim tab_orari_serie As New DataTable
                tab_orari_serie = dtb.DefaultView.ToTable(True, "squadra", "orario")
                Dim pedf_mat, num_ped_mat As Integer
                num_ped_mat = 0
                pedf_mat = vg_tir_squadra_2013_mattino
                ' Computes the ceiling of the morning shooters per team divided by 6. For example,
                ' 14 leaves 2 after two subtractions, so num_ped_mat ends at 3.
                Do Until pedf_mat < 6
                    pedf_mat = pedf_mat - 6
                    num_ped_mat = num_ped_mat + 1
                Loop
                If pedf_mat > 0 Then num_ped_mat = num_ped_mat + 1
                Dim pedf_pomer, num_ped_pomer As Integer
                num_ped_pomer = 0
                pedf_pomer = vg_tir_squadra_2013_pomeriggio
                Do Until pedf_pomer < 6
                    pedf_pomer = pedf_pomer - 6
                    num_ped_pomer = num_ped_pomer + 1
                Loop
                If pedf_pomer > 0 Then num_ped_pomer = num_ped_pomer + 1
                ' Each distinct earlier squadra/orario pair advances x by the morning column count
                ' when orario is 0, otherwise by the afternoon count.
                For i = 0 To tab_orari_serie.Rows.Count - 1
                    If tab_orari_serie.Rows(i).Item("orario") = 0 Then
                        vl_poscx = vl_poscx + num_ped_mat
                    Else
                        vl_poscx = vl_poscx + num_ped_pomer
                    End If

                Next
            End If
            Dim pedf As Integer
            pedf = pedana_1
            ' Folds pedana into rows 1 to 6. Pedana 6 gives y 6 with no shift, pedana 7 gives y 1
            ' and x+1, and pedana 13 gives y 1 and x+2.
            Do Until pedf < 7
                pedf = pedf - 6
                vl_poscx = vl_poscx + 1
            Loop
            vl_poscy = pedf
        End If

        If vg_discipline_atene = nome_disciplina(15) Then
            ' For discipline 15, an existing row for this team and pedana is updated rather than
            ' duplicated, and the routine then returns before inserting.
            Dim myrows_serie() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra =" & CStr(squadra_1) & " AND pedana=" & CStr(pedana_1))
            If myrows_serie.Length > 0 Then
                Dim cmd_1 As New parametri_operate_db
                ' Apostrophes are doubled so that text values cannot break the quoted SQL
                ' literals.
                cmd_1.query_operate = "UPDATE tab_squadre SET pettorale = " & pettorale_1 & ", naz='" & Replace(naz_1, "'", "''") & "', criterio='" &
                    Replace(criterio_1, "'", "''") & "', team='" & Replace(team_1, "'", "''") & "' WHERE gara =" &
                    vg_gara_sel & " And squadra =" & squadra_1 & " And pedana=" & pedana_1
                operate_db_multi(cmd_1)
                Dim myrows_serie1() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " And squadra =" & CStr(squadra_1) & " And pedana=" & CStr(pedana_1))
                If myrows_serie1.Length > 0 Then
                    ' The cached row is patched and accepted so ds_squadre matches the database
                    ' without a reload.
                    myrows_serie1(0)("pettorale") = pettorale_1
                    myrows_serie1(0)("criterio") = criterio_1
                    myrows_serie1(0)("naz") = naz_1
                    myrows_serie1(0)("team") = team_1
                    ds_squadre.AcceptChanges()
                End If
                Exit Sub
            End If
        End If

        insert_squadra(vg_gara_sel, serie_1, squadra_1, pedana_1, pettorale_1,
                           criterio_1, naz_1, team_1,
                           ampm, vl_poscx, vl_poscy, 0, 0, "", "", 9999, 0, "")


    End Sub

    Private Sub cancello_serie_successive(squadra_1 As Integer)
        Dim cmd_3 As New parametri_operate_db
        ' Removes from the database every row of this team in the selected gara whose serie is not
        ' 1.
        cmd_3.query_operate = "DELETE FROM tab_squadre WHERE gara =" & vg_gara_sel & " And serie<>'" & 1 & "' AND squadra= " & squadra_1
        operate_db_multi(cmd_3)

        Dim myrows_serie3() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie<>'1' AND squadra= " & CStr(squadra_1))
        If myrows_serie3.Length > 0 Then
            ' Walks backwards because AcceptChanges after Delete drops the row from the
            ' collection, which would skip the following row on a forward pass.
            For i As Integer = ds_squadre.Rows.Count - 1 To 0 Step -1
                If ds_squadre.Rows(i).Item("serie") <> "1" And ds_squadre.Rows(i).Item("squadra") = squadra_1 And ds_squadre.Rows(i).Item("gara") = vg_gara_sel Then
                    ds_squadre.Rows(i).Delete()
                    ds_squadre.AcceptChanges()
                End If
            Next
        End If

    End Sub

End Class
