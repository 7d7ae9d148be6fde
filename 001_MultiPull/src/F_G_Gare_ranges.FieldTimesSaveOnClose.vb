Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class F_G_Gare_ranges
    Inherits Form


    ''' <summary>
    ''' Runs on every close of the form. Columns are written only for the two disciplines checked
    ''' below, and only when dt_gare has rows. flag_activate is set and the form disposed in every
    ''' case. Each ComboBoxN pairs with vg_campo_odt_usatoN. The global picks which of campo1_time
    ''' to campo12_time receives that combo's SelectedIndex, always on the tab_gare row whose ID is
    ''' vg_gara_sel.
    ''' </summary>
    Private Sub F_G_Gare_ranges_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Only nome_disciplina(9) and nome_disciplina(15) lead to any writes. For every other
        ' discipline the form closes with the database untouched.
        If (vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15)) Then
            ' With no rows in dt_gare, none of the twelve updates run, even for the two
            ' disciplines above.
            If dt_gare.Rows.Count > 0 Then
                ' One parameter object carries all twelve statements in turn. Only query_operate
                ' is reassigned between calls, so each operate_db_multi call sees the statement
                ' set just before it.
                Dim parametri_gia_trasmessi_sql As New U_OpenDB.parametri_operate_db

                ' The value stored is the list position, not the item text. Example:
                ' vg_campo_odt_usato1 = 5 and ComboBox1 on its third entry gives "UPDATE tab_gare
                ' SET campo5_time = 2 WHERE ID=" followed by vg_gara_sel. A combo with nothing
                ' selected has SelectedIndex -1, and -1 is what gets written. Only values 1 to 12
                ' match a Case.
                Select Case vg_campo_odt_usato1

                    Case 1
                        ' SelectedIndex is an Integer and is joined into the SQL as bare digits
                        ' with no quotes. vg_gara_sel is appended the same way after "WHERE ID=".
                        ' With ComboBox1 on its first entry, this arm yields "UPDATE tab_gare SET
                        ' campo1_time = 0 WHERE ID=" followed by vg_gara_sel.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        ' SelectedIndex counts from 0, so the entry a user sees as the k-th in the
                        ' list is stored as k minus 1. Example: vg_campo_odt_usato1 = 3 with
                        ' ComboBox1 on its sixth entry writes 5 into campo3_time.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        ' With vg_campo_odt_usato1 = 7, this statement names only campo7_time. The
                        ' other eleven campoN_time columns of the row are left as they were by
                        ' this call, though later blocks may write them.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        ' From Case 10 upward the column name has two digits, as in campo10_time.
                        ' Each arm spells its column name out in full rather than building it from
                        ' the Case value, so renaming a column means editing the matching arm in
                        ' each of the twelve blocks.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        ' Each arm only assigns query_operate, and nothing runs inside the Select
                        ' itself. The write for ComboBox1 happens only at the operate_db_multi
                        ' call after End Select.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox1.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' Executes whatever query_operate holds at this moment. If vg_campo_odt_usato1
                ' matched no Case, that is the value the new object started with.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' A vg_campo_odt_usato2 outside 1 to 12 matches no Case. query_operate then still
                ' holds the ComboBox1 statement, and the call below runs that statement a second
                ' time. Each later block behaves the same way with respect to the block before it.
                Select Case vg_campo_odt_usato2
                    ' The second block reads ComboBox2. The column it writes is decided by
                    ' vg_campo_odt_usato2 alone, not by the combo's number. For example,
                    ' vg_campo_odt_usato2 = 1 sends ComboBox2's index to campo1_time.
                    Case 1
                        ' Assigning here replaces the ComboBox1 statement on the shared parameter
                        ' object. That statement was already executed by the call before this
                        ' Select, so overwriting it drops nothing that was still pending.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        ' Example: with ComboBox2 on its fourth entry and vg_campo_odt_usato2 = 6,
                        ' this arm gives "UPDATE tab_gare SET campo6_time = 3 WHERE ID=" followed
                        ' by vg_gara_sel.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox2.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' The updates run strictly in order 1 to 12. If two of the vg_campo_odt_usato
                ' values name the same column, the later combo's index is what remains in that
                ' column.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Third block, pairing ComboBox3 with vg_campo_odt_usato3. Here is a carry-over
                ' trace. With vg_campo_odt_usato2 = 4 and vg_campo_odt_usato3 = 0, the campo4_time
                ' statement built from ComboBox2 is executed once after block two and again after
                ' this block.
                Select Case vg_campo_odt_usato3
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        ' Example: vg_campo_odt_usato3 = 4 and ComboBox3 on its first entry write
                        ' 0 into campo4_time. That holds even if campo4_time was already written
                        ' by an earlier block in this same close.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox3.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' This runs the third statement. With vg_campo_odt_usato1 to 3 set to 1, 2 and 3,
                ' the row now holds ComboBox1's index in campo1_time, ComboBox2's in campo2_time
                ' and ComboBox3's in campo3_time. Each arrived as its own UPDATE.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Fourth block. The twelve blocks differ only in the global tested and the
                ' ComboBox read, giving 144 arms in all. Any change to the statement text has to
                ' be repeated in every arm for the columns to keep getting the same format.
                Select Case vg_campo_odt_usato4
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        ' Each statement sets a single column. So twelve separate operate_db_multi
                        ' calls are made per qualifying close, even when the twelve globals name
                        ' twelve different columns of the same row.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox4.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' Four writes have now been issued. No Try block surrounds these calls, so if one
                ' throws, the handler stops at that point. The statements already run are not
                ' undone by anything in this method, and flag_activate and Me.Dispose below are
                ' skipped.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Fifth block, for ComboBox5. Its SelectedIndex is read at this moment, while the
                ' form is still undisposed. Nothing in this handler changes any combo, so the
                ' value is the selection the form held when closing began.
                Select Case vg_campo_odt_usato5
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        ' Example: vg_campo_odt_usato5 = 5 with ComboBox5 showing no selection
                        ' writes "UPDATE tab_gare SET campo5_time = -1 WHERE ID=" followed by
                        ' vg_gara_sel. The minus sign goes into the SQL text as part of the
                        ' numeric literal.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox5.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' This is the fifth of the twelve calls. It is reached only after the first four
                ' returned, because the calls run one after another on the same thread with no
                ' branching between them.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Sixth block. Duplicate-target example: with vg_campo_odt_usato2 = 6 and
                ' vg_campo_odt_usato6 = 6, both blocks write campo6_time. ComboBox6 runs later, so
                ' its index replaces the one ComboBox2 wrote four calls earlier.
                Select Case vg_campo_odt_usato6
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox6.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' This runs the sixth statement. The parameter object is never recreated between
                ' calls, so apart from query_operate, whatever else it holds stays the same for
                ' all twelve executions.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Seventh block. Each global is read once, by its own Select Case, and nothing in
                ' this handler assigns any vg_campo_odt_usato value. So the columns are fixed by
                ' whatever the globals held when the close began.
                Select Case vg_campo_odt_usato7
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        ' Example: vg_campo_odt_usato7 = 6 and ComboBox7 on its third entry give
                        ' "UPDATE tab_gare SET campo6_time = 2 WHERE ID=" followed by vg_gara_sel.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox7.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Eighth block, for ComboBox8 and vg_campo_odt_usato8. It follows the same pattern
                ' as the blocks above: a matching Case replaces query_operate, and no match leaves
                ' the seventh block's statement in place for the next call.
                Select Case vg_campo_odt_usato8
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox8.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' Every statement carries the same "WHERE ID=" text built from vg_gara_sel. So the
                ' eight writes made so far, and the four still to come, all target the same row or
                ' rows. An UPDATE whose WHERE matches no row changes nothing, as in standard SQL.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Ninth block. Example: vg_campo_odt_usato9 = 9 and ComboBox9 on its last entry
                ' of, say, five items write 4 into campo9_time.
                Select Case vg_campo_odt_usato9
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox9.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Tenth block, reading ComboBox10 under vg_campo_odt_usato10. The two-digit global
                ' and combo names belong to this block only. Case 10 inside it still means column
                ' campo10_time, just as in every other block.
                Select Case vg_campo_odt_usato10
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        ' Example: vg_campo_odt_usato10 = 6 while vg_campo_odt_usato1 = 6 as well.
                        ' ComboBox1's index is written first and then replaced here by
                        ' ComboBox10's, so campo6_time ends with ComboBox10's value unless a later
                        ' block also targets it.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox10.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Eleventh block, for ComboBox11 and vg_campo_odt_usato11. Only one block remains
                ' after it, so this is the last point where a duplicate column target can still be
                ' overwritten by something other than ComboBox12.
                Select Case vg_campo_odt_usato11
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox11.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' If every vg_campo_odt_usato value lies outside 1 to 12, no arm ever assigns. In
                ' that case all twelve calls execute the starting value of query_operate on the
                ' freshly created object.
                operate_db_multi(parametri_gia_trasmessi_sql)

                ' Last block, for ComboBox12 and vg_campo_odt_usato12. If it matches no Case, the
                ' final call repeats whichever statement was assigned last. Repeating an UPDATE
                ' with the same literal value leaves the row with the same contents it had after
                ' the first run.
                Select Case vg_campo_odt_usato12
                    Case 1
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo1_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 2
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo2_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 3
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo3_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 4
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo4_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 5
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo5_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 6
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo6_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 7
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo7_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 8
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo8_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 9
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo9_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 10
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo10_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 11
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo11_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                    Case 12
                        ' Example: vg_campo_odt_usato12 = 12 with ComboBox12 on its second entry
                        ' gives "UPDATE tab_gare SET campo12_time = 1 WHERE ID=" followed by
                        ' vg_gara_sel. This is the last write made before flag_activate is set and
                        ' the form is disposed.
                        parametri_gia_trasmessi_sql.query_operate = ("UPDATE tab_gare SET campo12_time = " & ComboBox12.SelectedIndex & " WHERE ID=" & vg_gara_sel)
                End Select
                ' Any return value of operate_db_multi is ignored in all twelve calls. Only an
                ' exception would stop the remaining writes.
                operate_db_multi(parametri_gia_trasmessi_sql)
            End If

        End If

        ' Set on every close, including when nothing was written. A reader of flag_activate cannot
        ' tell a save from a plain close by this flag alone.
        flag_activate = 1
        ' Disposes the form from inside its own FormClosing handler. It has to come after the
        ' twelve blocks, because every ComboBox value is read above. Nothing after this line may
        ' touch the form's controls.
        Me.Dispose()
    End Sub
End Class
