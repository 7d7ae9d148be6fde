' Rebuilds the final squads of the selected classification from its ranking. Button6_Click copies
' dt_classifica into dt_classifica_no_ranking, drops rows with ingara 5 and renumbers posizione,
' clears earlier final flags and series, then picks the next free squad number and branches on
' discipline type, tipo_finale, vg_tipo_team and the answer U_MsgBox_sino leaves in appo_num. Each
' branch places ranked rows with insert_squadra and records the placement twice: in the shared
' ds_tiratori table (finale flag string, bib numbers) and in tab_tiratori or tab_tiratori_mix
' through U_OpenDB.operate_db_multi, so both must stay in step. It ends by storing the squad
' number in numero_finale_in_vista and calling vedo_finale_si.
Imports Resources.Master.Resources.stringhe

' Build the finals from the ranking (Button6). The squad inserts pass the points and SS-code
' arguments that insert_squadra takes, and the semifinal and medal-match squads take criterion,
' nation and team from the ranked row they place.
Partial Public Class F_G_Classifiche_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on shared state only: vg_gara_sel and vg_code_class_estratta select the gara and the
    ''' classification. In each shooter's finale string, the character at position
    ''' vg_code_class_estratta + 1 marks that the shooter is in this classification's final; e.g.
    ''' code 2 owns the third character.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Cursor = Cursors.WaitCursor

        ' XY indexes numero_pettorali_gruppo while the shoot-off group sizes are filled;
        ' numero_pettorali_gruppo holds, per squad number, how many shooters that squad takes.
        Dim XY As Integer
        Dim numero_pettorali_gruppo() As Integer

        Dim numero_squadra As Integer
        Dim numero_gruppo As Integer
        Dim rr As DataRow
        Dim a As Integer
        ' a becomes 1 only for mixed teams (vg_tipo_team 1), and then selects the crossing build
        ' with MB and MG squads instead of a final or semifinals.
        a = 0

        ' The copy lets the rows removed and renumbered below leave dt_classifica untouched; only
        ' the vg_tipo_team 2 branch edits dt_classifica itself.
        dt_classifica_no_ranking.Clear()
        For Each rr In dt_classifica.Rows
            dt_classifica_no_ranking.ImportRow(rr)
        Next

        ' delete Valutazione di mezzofondo
        For k = dt_classifica_no_ranking.Rows.Count - 1 To 0 Step -1
            ' The loop walks backwards so deleting row k never shifts a row not yet visited.
            ' DBNull is tested first so only rows with a value are compared with 5, and Delete
            ' plus AcceptChanges takes the row out of the collection rather than only marking it.
            If IsDBNull(dt_classifica_no_ranking.Rows(k).Item("ingara")) = False Then
                If dt_classifica_no_ranking.Rows(k).Item("ingara") = 5 Then
                    dt_classifica_no_ranking.Rows(k).Delete()
                    dt_classifica_no_ranking.Rows(k).AcceptChanges()
                End If
            End If
        Next

        ' Closes the gaps the deletions left: rows sorted by posizione get 1, 2, 3 and so on. For
        ' example, positions 1, 2, 4, 7 become 1, 2, 3, 4, so the Select("posizione=" & n) lookups
        ' below find consecutive places.
        If dt_classifica_no_ranking.Rows.Count > 0 Then
            Dim dv As DataView
            Dim dt2 As DataTable
            Dim r As DataRow

            dv = dt_classifica_no_ranking.DefaultView
            dv.Sort = "posizione ASC"
            dt2 = dv.ToTable

            For k = 0 To dt2.Rows.Count - 1
                dt2.Rows(k).Item("posizione") = k + 1
            Next

            dt_classifica_no_ranking.Clear()
            For Each r In dt2.Rows
                dt_classifica_no_ranking.ImportRow(r)
            Next
        End If

        ' Nothing is deleted or inserted when no ranked row survives; the cursor is reset here
        ' because this is an early return.
        If dt_classifica_no_ranking.Rows.Count = 0 Then
            Me.Cursor = Cursors.Arrow
            Exit Sub
        End If

        ' For individual events of a classification code under 200, each shooter in an F squad of
        ' this gara has this classification's flag reset to 0 before the squads are rebuilt, so a
        ' shooter who drops out of the new final loses it.
        If vg_code_class_estratta < 200 Then
            If vg_tipo_team = 0 Then
                Dim dsSQ2() As DataRow
                ' The filter has no classification code, so F squads built for other
                ' classifications of the gara are walked too, though only this code's character is
                ' changed.
                dsSQ2 = ds_squadre.Select("gara=" & vg_gara_sel & " AND (serie='F')")
                '  riporto il numero di finale nella squadra
                If dsSQ2.Length > 0 Then
                    Dim dt_sq2 As DataTable
                    Dim distinctTable2 As DataTable
                    Dim ds_tr2() As DataRow
                    dt_sq2 = dsSQ2.CopyToDataTable()
                    distinctTable2 = dt_sq2.DefaultView.ToTable( _
                                         True, "squadra")

                    For kj = 0 To dsSQ2.Length - 1

                        ' Each squad row is matched to its shooter by gara and pettorale; a
                        ' shooter with no row in ds_tiratori or with a NULL finale is skipped.
                        ds_tr2 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dsSQ2(kj).Item("pettorale"))
                        If ds_tr2.Length > 0 Then
                            If IsDBNull(ds_tr2(0).Item("finale")) = False Then
                                Dim pp As String
                                pp = ds_tr2(0).Item("finale")
                                ' Mid used as a statement overwrites one character in place, and
                                ' the Integer 0 is written as "0"; e.g. code 2 turns "0110..."
                                ' into "0100...".
                                Mid(pp, vg_code_class_estratta + 1, 1) = 0


                                Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                '--------------------------------------------------------
                                ' esegue update in MySQL
                                '--------------------------------------------------------
                                mysql_upd.query_operate = "UPDATE tab_tiratori SET finale = '" & pp & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & dsSQ2(kj).Item("pettorale")
                                ' The database row and the matching ds_tiratori row are updated in
                                ' turn, so the in-memory table agrees with tab_tiratori without a
                                ' reload.
                                U_OpenDB.operate_db_multi(mysql_upd)

                                ' aggiorna la Dataset tramite la chiave primaria che comprende il pettorale e la gara
                                For kx = 0 To ds_tiratori.Rows.Count - 1
                                    ' This is a linear search on pettorale and gara. AcceptChanges
                                    ' leaves the edited row Unchanged, so the new finale is not
                                    ' seen as a pending change of ds_tiratori.
                                    If (ds_tiratori.Rows(kx).Item("pettorale") = dsSQ2(kj).Item("pettorale") And ds_tiratori.Rows(kx).Item("gara") = vg_gara_sel) Then
                                        ds_tiratori.Rows(kx).Item("finale") = pp
                                        ds_tiratori.AcceptChanges()

                                        Exit For
                                    End If
                                Next
                            End If
                        End If

                    Next

                End If

            End If
        End If

        ' Each final serie of this gara and classification goes through
        ' cancello_squadra_fin_ed_annessi before any insert below. S1 to S4 are passed only
        ' further down, when an individual event stays on semifinals.
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "F", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "F1", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "F2", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "F3", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "F4", vg_code_class_estratta)

        cancello_squadra_fin_ed_annessi(vg_gara_sel, "SF", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "MG", vg_code_class_estratta)
        cancello_squadra_fin_ed_annessi(vg_gara_sel, "MB", vg_code_class_estratta)


        ' ris_ss_mf values: 0 is a plain final; 1 is semifinals, set when the first ranked row has
        ' tipo_finale 22 or for any team event; 2 is a direct final chosen instead of semifinals.
        ' Only row 0 is read, so the first ranked row decides for the whole classification.
        Dim ris_ss_mf As Integer
        ris_ss_mf = 0
        If IsDBNull(dt_classifica_no_ranking.Rows(0).Item("tipo_finale")) = False AndAlso _
                      dt_classifica_no_ranking.Rows(0).Item("tipo_finale") = 22 Then
            ris_ss_mf = 1
        End If
        If vg_tipo_team > 0 Then
            ris_ss_mf = 1
        End If
        ' The question is asked only for individual events. Teams of three (vg_tipo_team 2) keep
        ' ris_ss_mf at 1 with no dialog and are built later by their own branch.
        If ris_ss_mf = 1 And vg_tipo_team < 2 Then
            If vg_tipo_team = 0 Then
                Dim AA1, AA3, AA4, AA5, AA6 As String
                Dim AA2 As Integer

                ' U_MsgBox_sino offers semifinal or final. Its answer comes back through the
                ' global appo_num, which is read after ShowDialog returns.
                AA1 = epmenu_msgrichiesta '"richiesta:"
                AA2 = 1
                AA3 = Generic_Finale & " / " & Generic_semiFinale
                AA4 = ""
                AA5 = Generic_semiFinale
                AA6 = Generic_Finale
                Dim s1F As New U_MsgBox_sino(AA1, AA2, AA3, AA4, AA5, AA6)
                s1F.ShowDialog()
                Me.Refresh()
            Else
                ' Mixed teams get no question: a = 1 selects the crossing build, and appo_num = 1
                ' turns ris_ss_mf into 2 just below.
                a = 1
                appo_num = 1

                If a = 0 Then
                    Dim AA1, AA3, AA4, AA5, AA6 As String
                    Dim AA2 As Integer
                    AA1 = epmenu_msgrichiesta  ' "richiesta:"
                    AA2 = 1
                    AA3 = Generic_Finale & " / " & Generic_semiFinale
                    AA4 = ""
                    AA5 = Generic_semiFinale
                    AA6 = Generic_Finale
                    Dim s1F As New U_MsgBox_sino(AA1, AA2, AA3, AA4, AA5, AA6)
                    s1F.ShowDialog()
                    Me.Refresh()
                End If
            End If

            ' appo_num 1 means a direct final. For example, an individual event with tipo_finale
            ' 22 whose dialog leaves appo_num at 1 ends, in the Case Else discipline branch, in
            ' the four-shooter F and F1 build instead of S1 and S2.
            If appo_num = 1 Then
                ris_ss_mf = 2
            End If

            ' S1 to S4 are cleared only when semifinals will be rebuilt. For the crossing, MB and
            ' MG were already passed above and are passed again here.
            If ris_ss_mf = 1 Then
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "S1", vg_code_class_estratta)
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "S2", vg_code_class_estratta)
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "S3", vg_code_class_estratta)
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "S4", vg_code_class_estratta)
            End If
            If a = 1 Then
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "MB", vg_code_class_estratta)
                cancello_squadra_fin_ed_annessi(vg_gara_sel, "MG", vg_code_class_estratta)
            End If
        End If


        ' ATTENZIONE USIAMO LE VARIABILI SEGUENTI PER LA NUMERAZIONE IN QUESTO CASO 
        numero_squadra = 1
        ' numero_squadra must not clash with squads already in ds_squadre for this gara. It starts
        ' at 1 and becomes the highest squadra among the F, MG, MB and S1 to S4 squads plus one;
        ' e.g. squads 1, 2 and 5 give 6. From here on numero_gruppo is the place inside a squad.
        numero_gruppo = 1

        Dim dsSQ() As DataRow
        dsSQ = ds_squadre.Select("gara=" & vg_gara_sel & " AND (serie='F' OR serie='MG' OR serie='MB' OR serie='S1' OR serie='S2' OR serie='S3' OR serie='S4')")
        If dsSQ.Length > 0 Then
            Dim dt_sq As DataTable
            Dim distinctTable As DataTable
            dt_sq = dsSQ.CopyToDataTable()
            ' ToTable(True, "squadra") keeps one row per distinct squad number, since ds_squadre
            ' holds a row for each shooter of a squad.
            distinctTable = dt_sq.DefaultView.ToTable( _
                                 True, "squadra")

            Dim dv As DataView
            Dim dt2 As DataTable

            dv = distinctTable.DefaultView
            dv.Sort = "squadra DESC"
            ' After the descending sort, row 0 holds the highest squad number in use, which the
            ' next line turns into the first free one.
            dt2 = dv.ToTable

            If dt2.Rows.Count > 0 Then
                numero_squadra = dt2.Rows(0).Item("squadra") + 1 ' così ottenfo il prox
            End If


        End If

        '--------------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------------
        Select Case CInt(GestioneClassifiche.estrai_tipo_disciplina(vg_discipline_atene))
            ' Discipline types 1 to 3 build either a shoot-off or a six-shooter final, in serie F
            ' only, and ignore ris_ss_mf. Every other type is handled by the Case Else branch
            ' below.
            Case 1, 2, 3
                ' tipo_finale 1 on the first ranked row means a shoot-off: shooters tied on totale
                ' at ranks 3, 2 and 1 are grouped into F squads of at most six.
                If IsDBNull(dt_classifica_no_ranking.Rows(0).Item("tipo_finale")) = False AndAlso _
                      dt_classifica_no_ranking.Rows(0).Item("tipo_finale") = 1 Then
                    Dim dv As DataView
                    Dim dt2 As DataTable

                    dv = dt_classifica_no_ranking.DefaultView
                    dv.Sort = "posizione ASC"
                    dt2 = dv.ToTable
                    If dt2.Rows.Count > 0 Then
                        Dim iii As Integer
                        iii = 1
                        For k = 0 To dt2.Rows.Count - 1
                            ' geta is declared inside the loop without an initializer, so VB keeps
                            ' its value from the previous pass; that is how the total of the row
                            ' before is remembered.
                            Dim geta As Integer
                            If k = 0 Then
                                geta = dt2.Rows(k).Item("totale")
                            End If
                            ' This is competition ranking by totale: a row equal to the one before
                            ' shares its rank, otherwise it gets its 1-based place. For example,
                            ' totals 25, 24, 24, 23 give ranks 2, 2, 4 to rows 1 to 3, while row 0
                            ' is not written and keeps the rank it had.
                            If k > 0 Then
                                If geta = dt2.Rows(k).Item("totale") Then
                                    dt2.Rows(k).Item("rank") = iii
                                    dt2.AcceptChanges()
                                Else
                                    geta = dt2.Rows(k).Item("totale")
                                    iii = k + 1
                                    dt2.Rows(k).Item("rank") = k + 1
                                    dt2.AcceptChanges()
                                End If
                            End If
                        Next

                        Dim ss As Integer
                        ss = 0
                        ' The first pass only counts. A rank is taken when two or more rows share
                        ' it, or when a single row has the same totale as a row at the rank just
                        ' above; ss ends as the number of taken shooters not already flagged in
                        ' any final.
                        For k = 3 To 1 Step -1
                            Dim dsSS() As DataRow
                            dsSS = dt2.Select("rank=" & k)
                            If dsSS.Length > 0 Then
                                Dim dsSS2() As DataRow
                                Dim test1 As Integer
                                dsSS2 = dt2.Select("rank=" & k - 1)
                                test1 = 0
                                If dsSS2.Length > 0 Then
                                    test1 = 1
                                End If

                                If test1 = 0 Then
                                    If dsSS.Length <= 1 Then Continue For
                                Else
                                    If dsSS.Length <= 1 And dsSS(0).Item("totale") <> dsSS2(0).Item("totale") Then Continue For
                                End If

                                For kk = 0 To dsSS.Length - 1
                                    Dim ds_tr2() As DataRow
                                    ds_tr2 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dsSS(kk).Item("pettorale"))
                                    If ds_tr2.Length > 0 Then
                                        Dim CONTA_FINO As Integer
                                        CONTA_FINO = 0
                                        If IsDBNull(ds_tr2(0).Item("finale")) = False Then
                                            ' A 1 anywhere in the first 50 characters of finale
                                            ' means the shooter is already in some final and is
                                            ' skipped. The second pass must use the same test, or
                                            ' the group sizes computed from ss would not match the
                                            ' shooters placed.
                                            For fy = 1 To 50
                                                If Mid(ds_tr2(0).Item("finale"), fy, 1) = 1 Then
                                                    CONTA_FINO = CONTA_FINO + 1
                                                    Exit For
                                                End If
                                            Next
                                        End If
                                        If CONTA_FINO > 0 Then Continue For

                                        ss = ss + 1

                                    End If
                                Next
                            End If
                        Next

                        XY = numero_squadra
                        ' There is one slot per squad number from numero_squadra on, and the
                        ' placement loop grows the array when it runs past the end. For example,
                        ' ss 14 with numero_squadra 1 gives CInt(2.33) = 2 and indices up to 3.
                        ReDim numero_pettorali_gruppo(CInt(ss / 6) + numero_squadra)

                        ' Whole squads of six are taken while 12 or more shooters remain, so the
                        ' last 7 to 11 are split into two nearly even squads instead of six plus a
                        ' small remainder; e.g. 14 gives 6, then 8 left as 4 and 4.
                        While ss >= 12
                            numero_pettorali_gruppo(XY) = 6
                            XY = XY + 1
                            ss = ss - 6
                        End While

                        ' A remainder of 7 to 11 gives two squads, from 6 and 5 down to 4 and 3. A
                        ' remainder of 6 or fewer fits one squad, whose capacity is set to 6
                        ' whatever the count, including 0.
                        Select Case ss
                            Case 11
                                numero_pettorali_gruppo(XY) = 6
                                numero_pettorali_gruppo(XY + 1) = 5
                            Case 10
                                numero_pettorali_gruppo(XY) = 5
                                numero_pettorali_gruppo(XY + 1) = 5
                            Case 9
                                numero_pettorali_gruppo(XY) = 5
                                numero_pettorali_gruppo(XY + 1) = 4
                            Case 8
                                numero_pettorali_gruppo(XY) = 4
                                numero_pettorali_gruppo(XY + 1) = 4
                            Case 7
                                numero_pettorali_gruppo(XY) = 4
                                numero_pettorali_gruppo(XY + 1) = 3
                            Case Else
                                numero_pettorali_gruppo(XY) = 6
                        End Select

                        ' The second pass walks the same ranks in the same order as the counting
                        ' pass. It places each shooter not yet in a final into squad
                        ' numero_squadra at place numero_gruppo, with insert_squadra type 1.
                        For k = 3 To 1 Step -1
                            Dim dsSS() As DataRow
                            dsSS = dt2.Select("rank=" & k)
                            If dsSS.Length > 0 Then
                                Dim dsSS2() As DataRow
                                Dim test1 As Integer
                                dsSS2 = dt2.Select("rank=" & k - 1)
                                test1 = 0
                                If dsSS2.Length > 0 Then
                                    test1 = 1
                                End If
                                If test1 = 0 Then
                                    If dsSS.Length <= 1 Then Continue For
                                Else
                                    If dsSS.Length <= 1 And dsSS(0).Item("totale") <> dsSS2(0).Item("totale") Then Continue For
                                End If

                                For kk = 0 To dsSS.Length - 1
                                    Dim ds_tr2() As DataRow
                                    Dim CONTA_FINO As Integer
                                    ds_tr2 = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dsSS(kk).Item("pettorale"))
                                    If ds_tr2.Length > 0 Then
                                        CONTA_FINO = 0
                                        If IsDBNull(ds_tr2(0).Item("finale")) = False Then
                                            For fy = 1 To 50
                                                If Mid(ds_tr2(0).Item("finale"), fy, 1) = 1 Then
                                                    CONTA_FINO = CONTA_FINO + 1
                                                    Exit For
                                                End If
                                            Next
                                        End If

                                        ' Only shooters with no final flag are placed. This
                                        ' includes the flag this pass sets, so a shooter is never
                                        ' placed twice.
                                        If CONTA_FINO = 0 Then

                                            insert_squadra(vg_gara_sel, "F", numero_squadra, numero_gruppo, dsSS(kk).Item("pettorale"), dsSS(kk).Item("criterio"), dsSS(kk).Item("naz"), _
                                                           dsSS(kk).Item("team"), 0, 0, 0, 0, 1, "", "", vg_code_class_estratta, 0, "")
                                            '--------------------------------------------------------
                                            ' questa parte ed relativo inserimento sulla SQ serve per aggionare la DT_classifiche 
                                            ' così che se c'fosse una rigenerazione va linea anche la GRID 
                                            '--------------------------------------------------------
                                            Dim finale1 As String = "00000000000000000000000000000000000000000000000000"
                                            ' finale1 starts as fifty zeros so a shooter with a
                                            ' NULL finale still gets a full-width string. The
                                            ' matching ds_tiratori row's value replaces it, and
                                            ' this classification's character is set to 1; if no
                                            ' row matches, the zeros are what the UPDATE below
                                            ' writes.
                                            For zz3 = 0 To ds_tiratori.Rows.Count - 1
                                                If (ds_tiratori.Rows(zz3).Item("pettorale") = dsSS(kk).Item("pettorale") And ds_tiratori.Rows(zz3).Item("gara") = vg_gara_sel) Then
                                                    If IsDBNull(ds_tiratori.Rows(zz3).Item("finale")) = False Then
                                                        finale1 = ds_tiratori.Rows(zz3).Item("finale")
                                                    End If
                                                    Mid(finale1, vg_code_class_estratta + 1, 1) = 1
                                                    ds_tiratori.Rows(zz3).Item("finale") = finale1
                                                    ds_tiratori.AcceptChanges()
                                                    Exit For
                                                End If
                                            Next

                                            '--------------------------------------------------------
                                            ' la parte successiva serve ad aggionare il DB
                                            '--------------------------------------------------------
                                            Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                            '--------------------------------------------------------
                                            ' esegue update in MySQL
                                            '--------------------------------------------------------
                                            mysql_upd.query_operate = "UPDATE tab_tiratori SET finale = '" & finale1 & "' WHERE gara =" & vg_gara_sel & " AND pettorale= " & dsSS(kk).Item("pettorale")
                                            ' The UPDATE writes the same string the in-memory row
                                            ' now holds, keeping tab_tiratori and ds_tiratori
                                            ' equal.
                                            U_OpenDB.operate_db_multi(mysql_upd)

                                            numero_gruppo = numero_gruppo + 1
                                            ' Once the place passes the current squad's capacity,
                                            ' the next squad starts at place 1. For example, with
                                            ' capacities 6, 4, 4 from squad 1, the seventh shooter
                                            ' opens squad 2 and the eleventh opens squad 3.
                                            If numero_gruppo > numero_pettorali_gruppo(numero_squadra) Then
                                                numero_gruppo = 1
                                                numero_squadra = numero_squadra + 1
                                                ' The array is grown one slot ahead, and a squad
                                                ' with no planned size gets 6.
                                                If UBound(numero_pettorali_gruppo) < numero_squadra + 1 Then
                                                    ReDim Preserve numero_pettorali_gruppo(numero_squadra + 1)
                                                End If
                                                If numero_pettorali_gruppo(numero_squadra) = 0 Then
                                                    numero_pettorali_gruppo(numero_squadra) = 6    '  sicuramente di 6 
                                                End If
                                            End If
                                        End If
                                    End If

                                Next
                            End If
                        Next


                    End If
                Else                                'se no mixed
                    ' Without a shoot-off, positions 6 down to 1 fill one F squad with tipo 2, and
                    ' numero_gruppo counts only the positions found. With all six present,
                    ' position 6 gets place 1 and position 1 place 6; with only four rows,
                    ' position 4 gets place 1.
                    numero_gruppo = 1
                    Dim g As Integer
                    For g = 6 To 1 Step -1
                        '--------------------------------------------------------
                        Dim ds_tr() As DataRow
                        ds_tr = dt_classifica_no_ranking.Select("posizione=" & g)
                        If ds_tr.Length > 0 Then

                            insert_squadra(vg_gara_sel, "F", numero_squadra, numero_gruppo, ds_tr(0).Item("pettorale"), ds_tr(0).Item("criterio"), ds_tr(0).Item("naz"), _
                            ds_tr(0).Item("team"), 0, 0, 0, 0, 2, "", "", vg_code_class_estratta, 0, "")

                            '--------------------------------------------------------
                            ' questa parte ed relativo inserimento sulla SQ serve per aggionare la DT_classifiche 
                            ' così che se c'fosse una rigenerazione va linea anche la GRID 
                            '--------------------------------------------------------
                            Dim finale4 As String = "00000000000000000000000000000000000000000000000000"
                            For zz5 = 0 To ds_tiratori.Rows.Count - 1
                                If (ds_tiratori.Rows(zz5).Item("pettorale") = ds_tr(0).Item("pettorale") And ds_tiratori.Rows(zz5).Item("gara") = vg_gara_sel) Then
                                    If IsDBNull(ds_tiratori.Rows(zz5).Item("finale")) = False Then
                                        finale4 = ds_tiratori.Rows(zz5).Item("finale")
                                    End If
                                    Mid(finale4, vg_code_class_estratta + 1, 1) = 1
                                    ds_tiratori.Rows(zz5).Item("finale") = finale4
                                    ' bib_finale gets the same place used in the squad, both here
                                    ' and in the UPDATE below.
                                    ds_tiratori.Rows(zz5).Item("bib_finale") = numero_gruppo
                                    ds_tiratori.AcceptChanges()
                                    Exit For
                                End If
                            Next

                            '--------------------------------------------------------
                            ' la parte successiva serve ad aggionare il DB
                            '--------------------------------------------------------
                            Dim mysql_upd6 As New U_OpenDB.parametri_operate_db
                            '--------------------------------------------------------
                            ' esegue update in MySQL
                            '--------------------------------------------------------
                            mysql_upd6.query_operate = "UPDATE tab_tiratori SET finale = '" & finale4 & "', bib_finale=" & numero_gruppo & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & ds_tr(0).Item("pettorale")
                            U_OpenDB.operate_db_multi(mysql_upd6)
                            '--------------------------------------------------------
                            numero_gruppo = numero_gruppo + 1

                        End If

                    Next
                End If

            Case Else
                ' Plain final: ar maps posizione to place in the squad. Indices 1 to 6 are
                ' overwritten with 1 to 6 just below, so the placement never uses the values
                ' ExtractNumber returned.
                If ris_ss_mf = 0 Then
                    Dim ar(5) As Integer
                    ar = F_G_FormaSquadre_Fitasc.ExtractNumber(6, 0)
                    ReDim Preserve ar(6)
                    ar(1) = 1
                    ar(2) = 2
                    ar(3) = 3
                    ar(4) = 4
                    ar(5) = 5
                    ar(6) = 6
                    ' indica se tipo classificazione con o senza ss
                    Dim t_finale As Integer
                    t_finale = 0
                    If IsDBNull(dt_classifica_no_ranking.Rows(0).Item("tipo_finale")) = False Then
                        t_finale = dt_classifica_no_ranking.Rows(0).Item("tipo_finale")
                    End If
                    ' For an individual event with a non-zero tipo_finale, the user is asked for
                    ' the draw order. When appo_num comes back 1 the map is reversed, so posizione
                    ' 1 takes place 6 and posizione 6 place 1.
                    If t_finale > 0 And vg_tipo_team = 0 Then
                        Dim AA1, AA3, AA4, AA5, AA6 As String
                        Dim AA2 As Integer
                        AA1 = epmenu_msgrichiesta    ' "richiesta:"
                        AA2 = 1
                        AA3 = Generic_Sorteggio  '"Sorteggio:"
                        AA4 = ""
                        AA5 = "ISSF"
                        AA6 = "6 5 4..."
                        Dim s1F As New U_MsgBox_sino(AA1, AA2, AA3, AA4, AA5, AA6)
                        s1F.ShowDialog()
                        If appo_num = 1 Then
                            ReDim Preserve ar(6)
                            ar(1) = 6
                            ar(2) = 5
                            ar(3) = 4
                            ar(4) = 3
                            ar(5) = 2
                            ar(6) = 1
                        End If
                    End If

                    Dim max_gara As Integer
                    max_gara = 6
                    ' At most six rows are placed, and fewer ranked rows lower the start of the
                    ' loop; e.g. 4 rows place positions 4 to 1 at places ar(4) to ar(1).
                    If dt_classifica_no_ranking.Rows.Count < 6 Then
                        max_gara = dt_classifica_no_ranking.Rows.Count
                    End If
                    ' Classification codes of 200 and above place nothing in this branch, so the
                    ' series deleted above stay empty.
                    If vg_code_class_estratta < 200 Then
                        For g = max_gara To 1 Step -1
                            '--------------------------------------------------------
                            Dim ds_tr() As DataRow
                            ds_tr = dt_classifica_no_ranking.Select("posizione=" & g)
                            If ds_tr.Length > 0 Then
                                Dim criterio As String = ""
                                Dim team As String = ""
                                Dim nazione As String = ""
                                Dim pettorale As Integer = 0

                                criterio = ds_tr(0).Item("criterio")
                                team = ds_tr(0).Item("team")
                                nazione = ds_tr(0).Item("naz")
                                pettorale = ds_tr(0).Item("pettorale")

                                ' The place comes from the map, not from a counter, so a missing
                                ' posizione leaves its place unused.
                                numero_gruppo = ar(g)

                                ' Every place shares the one squad numero_squadra. tipo_finale 1
                                ' also fills F1 with the same squad and place, and discipline
                                ' nome_disciplina(7) also fills F2 to F4.
                                insert_squadra(vg_gara_sel, "F", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, t_finale, "", "", vg_code_class_estratta, 0, "")

                                If t_finale = 1 Then
                                    insert_squadra(vg_gara_sel, "F1", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, t_finale, "", "", vg_code_class_estratta, 0, "")
                                    If vg_discipline_atene = nome_disciplina(7) Then
                                        insert_squadra(vg_gara_sel, "F2", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, t_finale, "", "", vg_code_class_estratta, 0, "")
                                        insert_squadra(vg_gara_sel, "F3", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, t_finale, "", "", vg_code_class_estratta, 0, "")
                                        insert_squadra(vg_gara_sel, "F4", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, t_finale, "", "", vg_code_class_estratta, 0, "")

                                    End If
                                End If


                                '--------------------------------------------------------
                                ' questa parte ed relativo inserimento sulla SQ serve per aggionare la DT_classifiche 
                                ' così che se c'fosse una rigenerazione va linea anche la GRID 
                                '--------------------------------------------------------
                                Dim finale1 As String = "00000000000000000000000000000000000000000000000000"
                                For zz3 = 0 To ds_tiratori.Rows.Count - 1
                                    If (ds_tiratori.Rows(zz3).Item("pettorale") = ds_tr(0).Item("pettorale") And ds_tiratori.Rows(zz3).Item("gara") = vg_gara_sel) Then
                                        If IsDBNull(ds_tiratori.Rows(zz3).Item("finale")) = False Then
                                            finale1 = ds_tiratori.Rows(zz3).Item("finale")
                                        End If
                                        Mid(finale1, vg_code_class_estratta + 1, 1) = 1
                                        ds_tiratori.Rows(zz3).Item("finale") = finale1
                                        ' bib_finale records ar(g); e.g. with the reversed map the
                                        ' leader's bib_finale is 6.
                                        ds_tiratori.Rows(zz3).Item("bib_finale") = numero_gruppo
                                        ds_tiratori.AcceptChanges()
                                        Exit For
                                    End If
                                Next

                                '--------------------------------------------------------
                                ' la parte successiva serve ad aggionare il DB
                                '--------------------------------------------------------
                                Dim mysql_upd2 As New U_OpenDB.parametri_operate_db
                                '--------------------------------------------------------
                                ' esegue update in MySQL
                                '--------------------------------------------------------
                                mysql_upd2.query_operate = "UPDATE tab_tiratori SET finale = '" & finale1 & "', bib_finale=" & numero_gruppo & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & ds_tr(0).Item("pettorale")
                                U_OpenDB.operate_db_multi(mysql_upd2)
                                '--------------------------------------------------------

                            End If
                        Next
                    End If
                Else  ' caso di semifinali e tipo =1
                    If vg_tipo_team = 0 Then
                        ' Individual semifinals: S1 takes posizione 1, 3, 5, 7 and S2 takes
                        ' posizione 2, 4, 6, 8, in squad numero_squadra + tt at places 1 to 4.
                        ' Only indices 0 to 3 of s_ff are used.
                        If ris_ss_mf = 1 Then
                            Dim s_ff(4) As Integer
                            Dim nome_gruppo_S As String = "S1"
                            Dim tt As Integer
                            For tt = 0 To 1
                                ' With tt 1 the positions become 2, 4, 6, 8 and the serie is
                                ' renamed S2.
                                s_ff(0) = 1 + tt
                                s_ff(1) = 3 + tt
                                s_ff(2) = 5 + tt
                                s_ff(3) = 7 + tt
                                If tt = 1 Then
                                    nome_gruppo_S = "S2"
                                End If

                                For w = 0 To 3
                                    '--------------------------------------------------------
                                    Dim ds_tr() As DataRow
                                    ds_tr = dt_classifica_no_ranking.Select("posizione=" & s_ff(w))
                                    If ds_tr.Length > 0 Then
                                        Dim criterio As String = ""
                                        Dim team As String = ""
                                        Dim nazione As String = ""
                                        Dim pettorale As Integer = 0

                                        criterio = ds_tr(0).Item("criterio")
                                        team = ds_tr(0).Item("team")
                                        nazione = ds_tr(0).Item("naz")
                                        pettorale = ds_tr(0).Item("pettorale")

                                        numero_gruppo = w + 1

                                        insert_squadra(vg_gara_sel, nome_gruppo_S, numero_squadra + tt, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")

                                        ' Discipline nome_disciplina(7) mirrors S1 into S3 and S2
                                        ' into S4, with the same squad and place.
                                        If vg_discipline_atene = nome_disciplina(7) Then

                                            Dim n_sf As String
                                            n_sf = "S3"
                                            If nome_gruppo_S = "S2" Then
                                                n_sf = "S4"
                                            End If
                                            insert_squadra(vg_gara_sel, n_sf, numero_squadra + tt, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")

                                        End If


                                        '--------------------------------------------------------
                                        ' questa parte ed relativo inserimento sulla SQ serve per aggionare la DT_classifiche 
                                        ' così che se c'fosse una rigenerazione va linea anche la GRID 
                                        '--------------------------------------------------------
                                        Dim finale1 As String = "00000000000000000000000000000000000000000000000000"
                                        For zz3 = 0 To ds_tiratori.Rows.Count - 1
                                            If (ds_tiratori.Rows(zz3).Item("pettorale") = ds_tr(0).Item("pettorale") And ds_tiratori.Rows(zz3).Item("gara") = vg_gara_sel) Then
                                                If IsDBNull(ds_tiratori.Rows(zz3).Item("finale")) = False Then
                                                    finale1 = ds_tiratori.Rows(zz3).Item("finale")
                                                End If
                                                Mid(finale1, vg_code_class_estratta + 1, 1) = 1
                                                ds_tiratori.Rows(zz3).Item("finale") = finale1
                                                ' bib_semifinale is the overall posizione, not the
                                                ' place in the semifinal; e.g. posizione 6 sits at
                                                ' place 3 of S2 with bib_semifinale 6.
                                                ds_tiratori.Rows(zz3).Item("bib_semifinale") = s_ff(w)
                                                ds_tiratori.AcceptChanges()
                                                Exit For
                                            End If
                                        Next

                                        '--------------------------------------------------------
                                        ' la parte successiva serve ad aggionare il DB
                                        '--------------------------------------------------------
                                        Dim mysql_upd3 As New U_OpenDB.parametri_operate_db
                                        '--------------------------------------------------------
                                        ' esegue update in MySQL
                                        '--------------------------------------------------------
                                        mysql_upd3.query_operate = "UPDATE tab_tiratori SET finale = '" & finale1 & "', bib_semifinale=" & s_ff(w) & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & ds_tr(0).Item("pettorale")
                                        U_OpenDB.operate_db_multi(mysql_upd3)
                                        '--------------------------------------------------------
                                    End If
                                Next

                            Next
                        Else
                            ' Direct final chosen instead of semifinals: posizione 1 to 4 go to
                            ' both F and F1, with place and bib_finale equal to the posizione and
                            ' tipo 22.
                            For g = 0 To 3
                                '--------------------------------------------------------
                                Dim ds_tr() As DataRow

                                ds_tr = dt_classifica_no_ranking.Select("posizione=" & g + 1)

                                If ds_tr.Length > 0 Then
                                    Dim criterio As String = ""
                                    Dim team As String = ""
                                    Dim nazione As String = ""
                                    Dim pettorale As Integer = 0

                                    criterio = ds_tr(0).Item("criterio")
                                    team = ds_tr(0).Item("team")
                                    nazione = ds_tr(0).Item("naz")
                                    pettorale = ds_tr(0).Item("pettorale")

                                    numero_gruppo = g + 1

                                    insert_squadra(vg_gara_sel, "F", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")
                                    insert_squadra(vg_gara_sel, "F1", numero_squadra, numero_gruppo, pettorale, criterio, nazione, team, 0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")


                                    '--------------------------------------------------------
                                    ' questa parte ed relativo inserimento sulla SQ serve per aggionare la DT_classifiche 
                                    ' così che se c'fosse una rigenerazione va linea anche la GRID 
                                    '--------------------------------------------------------
                                    Dim finale4 As String = "00000000000000000000000000000000000000000000000000"
                                    For zz5 = 0 To ds_tiratori.Rows.Count - 1
                                        If (ds_tiratori.Rows(zz5).Item("pettorale") = ds_tr(0).Item("pettorale") And ds_tiratori.Rows(zz5).Item("gara") = vg_gara_sel) Then
                                            If IsDBNull(ds_tiratori.Rows(zz5).Item("finale")) = False Then
                                                finale4 = ds_tiratori.Rows(zz5).Item("finale")
                                            End If
                                            Mid(finale4, vg_code_class_estratta + 1, 1) = 1
                                            ds_tiratori.Rows(zz5).Item("finale") = finale4
                                            ds_tiratori.Rows(zz5).Item("bib_finale") = g + 1
                                            ds_tiratori.AcceptChanges()
                                            Exit For
                                        End If
                                    Next

                                    '--------------------------------------------------------
                                    ' la parte successiva serve ad aggionare il DB
                                    '--------------------------------------------------------
                                    Dim mysql_upd6 As New U_OpenDB.parametri_operate_db
                                    '--------------------------------------------------------
                                    ' esegue update in MySQL
                                    '--------------------------------------------------------
                                    mysql_upd6.query_operate = "UPDATE tab_tiratori SET finale = '" & finale4 & "', bib_finale=" & g + 1 & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & ds_tr(0).Item("pettorale")
                                    U_OpenDB.operate_db_multi(mysql_upd6)
                                    '--------------------------------------------------------
                                End If

                            Next

                        End If

                    Else        'ss e mf mixed 

                        ' Mixed teams: rows with pettorale above 0 are removed from the copy,
                        ' walking backwards. Only rows with pettorale 0 or less remain, and these
                        ' are renumbered from 1 and marked tipo_finale 5 before placement.
                        If vg_tipo_team = 1 Then
                            Dim t_finale As Integer
                            t_finale = 5
                            Dim xyz As Integer
                            If dt_classifica_no_ranking.Rows.Count > 0 Then
                                For xyz = dt_classifica_no_ranking.Rows.Count - 1 To 0 Step -1
                                    If dt_classifica_no_ranking.Rows(xyz).Item("pettorale") > 0 Then  'eliminare
                                        dt_classifica_no_ranking.Rows(xyz).Delete()
                                        dt_classifica_no_ranking.AcceptChanges()
                                    End If
                                Next
                            End If

                            If dt_classifica_no_ranking.Rows.Count > 0 Then
                                For xyz = 0 To dt_classifica_no_ranking.Rows.Count - 1
                                    dt_classifica_no_ranking.Rows(xyz).Item("tipo_finale") = t_finale
                                    dt_classifica_no_ranking.Rows(xyz).Item("posizione") = xyz + 1
                                    dt_classifica_no_ranking.AcceptChanges()

                                Next
                            End If

                            If a = 0 Then
                                ' Mixed-team semifinals: S1 takes posizione 1, 3, 5 and S2 takes
                                ' posizione 2, 4, 6. A ranked row with no nome match in
                                ' tab_tiratori_mix is skipped.
                                If ris_ss_mf = 1 Then
                                    Dim s_ff(3) As Integer
                                    Dim nome_gruppo_S As String = "S1"
                                    Dim tt As Integer
                                    For tt = 0 To 1
                                        s_ff(0) = 1 + tt
                                        s_ff(1) = 3 + tt
                                        s_ff(2) = 5 + tt
                                        If tt = 1 Then
                                            nome_gruppo_S = "S2"
                                        End If

                                        For w = 0 To 2
                                            '--------------------------------------------------------

                                            Dim ds_tr() As DataRow
                                            ds_tr = dt_classifica_no_ranking.Select("posizione=" & s_ff(w))
                                            If ds_tr.Length > 0 Then
                                                Dim dt1 As DataTable
                                                ' The ranked row is matched to tab_tiratori_mix by
                                                ' nome, with single quotes doubled so the name stays
                                                ' one SQL literal; the first match supplies the
                                                ' pettorale.
                                                dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(ds_tr(0).Item("nome").ToString, "'", "''") & "'")
                                                If dt1.Rows.Count > 0 Then
                                                    Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                                    mysql_upd.query_operate = "UPDATE tab_tiratori_mix SET bib_semifinale=" & s_ff(w) & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                                    U_OpenDB.operate_db_multi(mysql_upd)

                                                    ' Each team fills two places: w * 2 + 1 with its
                                                    ' pettorale and w * 2 + 2 with pettorale + 1000. For
                                                    ' example, w 2 fills places 5 and 6, and
                                                    ' caratteristica is passed where other builds pass
                                                    ' naz.
                                                    insert_squadra(vg_gara_sel, nome_gruppo_S, numero_squadra + tt, w * 2 + 1, dt1(0).Item("pettorale"), ds_tr(0).Item("criterio"), ds_tr(0).Item("caratteristica"), ds_tr(0).Item("team"), _
                                                                       0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")
                                                    insert_squadra(vg_gara_sel, nome_gruppo_S, numero_squadra + tt, w * 2 + 2, dt1(0).Item("pettorale") + 1000, ds_tr(0).Item("criterio"), ds_tr(0).Item("caratteristica"), ds_tr(0).Item("team"), _
                                                                       0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")
                                                End If
                                            End If
                                        Next
                                    Next
                                Else
                                    ' Final of the two best mixed teams: posizione 1 fills places
                                    ' 1 and 2, posizione 2 fills places 3 and 4, and bib_finale
                                    ' equals the posizione.
                                    For wx = 0 To 1
                                        Dim ds_tr() As DataRow

                                        ds_tr = dt_classifica_no_ranking.Select("posizione=" & wx + 1)
                                        If ds_tr.Length > 0 Then
                                            Dim dt1 As DataTable
                                            dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(ds_tr(0).Item("nome").ToString, "'", "''") & "'")
                                            If dt1.Rows.Count > 0 Then
                                                Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                                mysql_upd.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=" & wx + 1 & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                                U_OpenDB.operate_db_multi(mysql_upd)

                                                ' criterio and team are read by row index wx. After
                                                ' the renumbering above, row wx has posizione wx +
                                                ' 1, so it is the same row as ds_tr(0).
                                                insert_squadra(vg_gara_sel, "F", numero_squadra, wx * 2 + 1, dt1(0).Item("pettorale"), dt_classifica_no_ranking(wx).Item("criterio"), dt_classifica_no_ranking(wx).Item("caratteristica"), dt_classifica_no_ranking.Rows(wx).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 2, "")
                                                insert_squadra(vg_gara_sel, "F", numero_squadra, wx * 2 + 2, dt1(0).Item("pettorale") + 1000, dt_classifica_no_ranking(wx).Item("criterio"), dt_classifica_no_ranking.Rows(wx).Item("caratteristica"), dt_classifica_no_ranking.Rows(wx).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 2, "")
                                            End If
                                        End If
                                    Next
                                End If
                            Else                        '  caso incrocio
                                ' Crossing: posizione 3 and 4 fill MB squad numero_squadra at
                                ' places 1 to 4, and posizione 1 and 2 fill MG squad
                                ' numero_squadra + 1. Each team still gets pettorale and pettorale
                                ' + 1000, and its bib_finale in tab_tiratori_mix equals its
                                ' posizione.
                                For wx = 0 To 1
                                    Dim ds_tr() As DataRow

                                    ds_tr = dt_classifica_no_ranking.Select("posizione=" & wx + 3)
                                    If ds_tr.Length > 0 Then
                                        Dim dt1 As DataTable
                                        dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(ds_tr(0).Item("nome").ToString, "'", "''") & "'")
                                        If dt1.Rows.Count > 0 Then
                                            Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                            mysql_upd.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=" & wx + 3 & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                            U_OpenDB.operate_db_multi(mysql_upd)

                                            insert_squadra(vg_gara_sel, "MB", numero_squadra, wx * 2 + 1, dt1(0).Item("pettorale"), ds_tr(0).Item("criterio"), ds_tr(0).Item("caratteristica"), ds_tr(0).Item("team"), _
                                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")
                                            insert_squadra(vg_gara_sel, "MB", numero_squadra, wx * 2 + 2, dt1(0).Item("pettorale") + 1000, ds_tr(0).Item("criterio"), ds_tr(0).Item("caratteristica"), ds_tr(0).Item("team"), _
                                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 0, "")
                                        End If
                                    End If
                                Next

                                For wx = 0 To 1
                                    Dim ds_tr() As DataRow

                                    ds_tr = dt_classifica_no_ranking.Select("posizione=" & wx + 1)
                                    If ds_tr.Length > 0 Then
                                        Dim dt1 As DataTable
                                        dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(ds_tr(0).Item("nome").ToString, "'", "''") & "'")
                                        If dt1.Rows.Count > 0 Then
                                            Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                            mysql_upd.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=" & wx + 1 & " WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                            U_OpenDB.operate_db_multi(mysql_upd)

                                            insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, wx * 2 + 1, dt1(0).Item("pettorale"), dt_classifica_no_ranking(wx).Item("criterio"), dt_classifica_no_ranking(wx).Item("caratteristica"), dt_classifica_no_ranking.Rows(wx).Item("team"), _
                                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 2, "")
                                            insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, wx * 2 + 2, dt1(0).Item("pettorale") + 1000, dt_classifica_no_ranking(wx).Item("criterio"), dt_classifica_no_ranking.Rows(wx).Item("caratteristica"), dt_classifica_no_ranking.Rows(wx).Item("team"), _
                                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 2, "")
                                        End If
                                    End If
                                Next

                            End If
                        End If
                    End If

                    ' Teams of three work on dt_classifica itself, not the copy. Rows with
                    ' pettorale above 0 are removed and the rest renumbered with tipo_finale 22,
                    ' so dt_classifica is left changed after the method returns.
                    If vg_tipo_team = 2 Then

                        Dim dsM As DataRow() 'fisso
                        Dim dsM0 As DataRow()       '4 
                        Dim dsM1 As DataRow()       '3 
                        Dim dsM2 As DataRow()       '2

                        If dt_classifica.Rows.Count > 0 Then
                            Dim xyz As Integer
                            For xyz = dt_classifica.Rows.Count - 1 To 0 Step -1
                                If dt_classifica.Rows(xyz).Item("pettorale") > 0 Then  'eliminare
                                    dt_classifica.Rows(xyz).Delete()
                                    dt_classifica.AcceptChanges()
                                End If
                            Next
                        End If

                        If dt_classifica.Rows.Count > 0 Then
                            Dim xyz As Integer
                            For xyz = 0 To dt_classifica.Rows.Count - 1
                                dt_classifica.Rows(xyz).Item("tipo_finale") = 22
                                dt_classifica.Rows(xyz).Item("posizione") = xyz + 1
                                dt_classifica.AcceptChanges()

                            Next
                        End If

                        ' Posizione 3 fills MB places 1 to 3 and posizione 4 fills places 4 to 6,
                        ' each with pettorale, pettorale + 500 and pettorale + 1000. A team with
                        ' no nome match in tab_tiratori_mix leaves its three places empty.
                        dsM1 = dt_classifica.Select("posizione=" & 3)
                        If dsM1.Length > 0 Then

                            Dim dt1 As DataTable
                            dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(dsM1(0).Item("nome").ToString, "'", "''") & "'")
                            If dt1.Rows.Count > 0 Then

                                Dim mysql_upd As New U_OpenDB.parametri_operate_db
                                mysql_upd.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=3 WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                U_OpenDB.operate_db_multi(mysql_upd)


                                ' Every insert of this branch takes criterio, naz and team from
                                ' row 0 of dt_classifica, whichever team it places.
                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 1, dt1(0).Item("pettorale"), dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                           0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 2, dt1(0).Item("pettorale") + 500, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")

                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 3, dt1(0).Item("pettorale") + 1000, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")


                            End If
                        End If
                        dsM0 = dt_classifica.Select("posizione=" & 4)
                        If dsM0.Length > 0 Then

                            Dim dt1 As DataTable
                            dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(dsM0(0).Item("nome").ToString, "'", "''") & "'")
                            If dt1.Rows.Count > 0 Then
                                Dim mysql_upd4 As New U_OpenDB.parametri_operate_db
                                mysql_upd4.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=4 WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                U_OpenDB.operate_db_multi(mysql_upd4)

                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 4, dt1(0).Item("pettorale"), dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 5, dt1(0).Item("pettorale") + 500, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")

                                insert_squadra(vg_gara_sel, "MB", numero_squadra, 6, dt1(0).Item("pettorale") + 1000, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                            End If
                        End If

                        ' Posizione 1 and 2 fill MG squad numero_squadra + 1 the same way, at
                        ' places 1 to 3 and 4 to 6, and get bib_finale 1 and 2.
                        dsM = dt_classifica.Select("posizione=" & 1)
                        If dsM.Length > 0 Then
                            Dim dt1 As DataTable
                            dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(dsM(0).Item("nome").ToString, "'", "''") & "'")
                            If dt1.Rows.Count > 0 Then
                                Dim mysql_upd4 As New U_OpenDB.parametri_operate_db
                                mysql_upd4.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=1 WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                U_OpenDB.operate_db_multi(mysql_upd4)

                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 1, dt1(0).Item("pettorale"), dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 2, dt1(0).Item("pettorale") + 500, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")

                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 3, dt1(0).Item("pettorale") + 1000, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")


                            End If
                        End If


                        dsM2 = dt_classifica.Select("posizione=" & 2)
                        If dsM2.Length > 0 Then

                            Dim dt1 As DataTable
                            dt1 = U_OpenDB.GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome='" & Replace(dsM2(0).Item("nome").ToString, "'", "''") & "'")
                            If dt1.Rows.Count > 0 Then

                                Dim mysql_upd4 As New U_OpenDB.parametri_operate_db
                                mysql_upd4.query_operate = "UPDATE tab_tiratori_mix SET bib_finale=2 WHERE gara =" & vg_gara_sel & " AND pettorale= " & dt1(0).Item("pettorale")
                                U_OpenDB.operate_db_multi(mysql_upd4)

                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 4, dt1(0).Item("pettorale"), dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 5, dt1(0).Item("pettorale") + 500, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                               0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")

                                insert_squadra(vg_gara_sel, "MG", numero_squadra + 1, 6, dt1(0).Item("pettorale") + 1000, dt_classifica(0).Item("criterio"), dt_classifica(0).Item("naz"), dt_classifica(0).Item("team"), _
                                                                   0, 0, 0, 0, 22, "", "", vg_code_class_estratta, 3, "")
                            End If
                        End If

                        ' The team-of-three build ends with numero_squadra reset to 1, and that is
                        ' the value handed to numero_finale_in_vista.
                        numero_squadra = 1


                    End If

                End If

        End Select
        ' numero_finale_in_vista gets numero_squadra as the branch left it. That is the squad used
        ' by most builds; in the shoot-off build it can already point past the last squad filled.
        numero_finale_in_vista = numero_squadra
        vedo_finale_si()
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
End Class
