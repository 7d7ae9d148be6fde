' Fills four side-by-side squad grids, each with six positions, for the selected competition and
' shows each squad's lock state and field/day schedule. carico_squadre rebuilds all four grids
' from ds_squadre and ds_tiratori, starting at squad n_squadra_su_griglie, and the two navigation
' buttons move that start by one before reloading. Labels 5–8 hold the four squad numbers. The
' lock lookups later in the same load read those labels back. Clicking Label5 or Label6 clears one
' slot of criterio_tiratore and reruns the listing or team checks that depend on it.
Imports System.IO
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label34 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents DataGridView7 As DataGridView
    Friend WithEvents DataGridView6 As DataGridView
    Friend WithEvents DataGridView5 As DataGridView
    Friend WithEvents DataGridView4 As DataGridView
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label49 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox3 As PictureBox

    Dim vista_iscrizione As Integer
    ''' <summary>
    ''' One DataTable per grid, indexed 1 to 4 to match DataGridView4 to DataGridView7. Index 0 is
    ''' never filled. Each table is replaced on every load.
    ''' </summary>
    Dim data_griglia_generica(4) As DataTable
    ''' <summary>
    ''' Series used to pick shooters for the grids, compared in the filter as quoted text. The lock
    ''' and schedule checks below always read series '1' instead.
    ''' </summary>
    Dim serie_iniziale As Integer = 1
    ''' <summary>
    ''' Per-grid lock flag at indexes 1 to 4. It is set to 1 only when the squad is marked closed
    ''' and the lock_lock.png image exists; otherwise it is 0 after each load.
    ''' </summary>
    Dim picturebox_lucchetto(4) As Integer

    ''' <summary>
    ''' Clears and rebuilds all four grids in order: column layout, empty tables, then six rows per
    ''' squad. After that it updates each grid's lock icon and schedule label. It sets the wait
    ''' cursor for the whole run and restores the arrow at the end.
    ''' </summary>
    Private Sub carico_squadre()

        Dim dr As DataRow
        Dim k As Integer
        Dim c As Integer

        Dim dr1(), dr2(), dr3() As DataRow

        Dim campi_db As String
        Dim titoli_intestazione As String
        Dim larghezza_squadra As Integer

        Me.Cursor = Cursors.WaitCursor

        ' The four labels show consecutive squad numbers. With n_squadra_su_griglie = 5 they read
        ' 5, 6, 7, 8. Their text is later concatenated into the ds_squadre and ds_odt filters.
        Label5.Text = n_squadra_su_griglie
        Label6.Text = n_squadra_su_griglie + 1
        Label7.Text = n_squadra_su_griglie + 2
        Label8.Text = n_squadra_su_griglie + 3

        campi_db = ""
        titoli_intestazione = ""

        larghezza_squadra = 7

        Dim larghezze As String
        ' One width per field in campi_db, in the same order. Cases 2/12, 3 and 13 override this
        ' default.
        larghezze = "30;35;155;0;0;0;0;0"

        ' Chooses the fields, headers and widths for the current view mode. Headers are padded
        ' with empty entries so each list has eight items. For any value not listed here, campi_db
        ' stays empty and the grids get no defined columns.
        Select Case vg_flag_vis

            Case 0, 10
                campi_db = "bib;cat;nome;pettorale;team;orario;naz;gara"
                titoli_intestazione = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"

            Case 1, 11
                campi_db = "bib;qua;nome;pettorale;team;orario;naz;gara"
                titoli_intestazione = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"

            Case 2, 12
                campi_db = "bib;catqua;nome;pettorale;team;orario;naz;gara"
                titoli_intestazione = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cq & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;;"
                larghezze = "30;45;145;0;0;0;0;0"

            ' Modes 3 and 13 add a nation column before the name. Mode 13 differs from 3 only by a
            ' wider first column.
            Case 3
                campi_db = "bib;cat;naz;nome;pettorale;team;orario;gara"
                titoli_intestazione = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;"
                larghezze = "30;35;35;120;0;0;0;0"

            Case 13
                campi_db = "bib;cat;naz;nome;pettorale;team;orario;gara"
                titoli_intestazione = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";;;;"
                larghezze = "40;35;35;110;0;0;0;0"

        End Select

        c = 0

        ' Columns are cleared first so crea_colonne does not add a second set on top of the
        ' previous load.
        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()
        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()

        crea_colonne(DataGridView4, larghezza_squadra, campi_db, titoli_intestazione, larghezze, c)
        crea_colonne(DataGridView5, larghezza_squadra, campi_db, titoli_intestazione, larghezze, c)
        crea_colonne(DataGridView6, larghezza_squadra, campi_db, titoli_intestazione, larghezze, c)
        crea_colonne(DataGridView7, larghezza_squadra, campi_db, titoli_intestazione, larghezze, c)


        ' The table schema mirrors campi_db but always adds columns in a fixed order. Only the
        ' second column changes with the mode: cat, qua or catqua.
        For k = 1 To 4
            data_griglia_generica(k) = New DataTable
            data_griglia_generica(k).Columns.Add("bib")
            Select Case vg_flag_vis
                Case 0, 3, 10, 13
                    data_griglia_generica(k).Columns.Add("cat")
                Case 1, 11
                    data_griglia_generica(k).Columns.Add("qua")
                Case 2, 12
                    data_griglia_generica(k).Columns.Add("catqua")
            End Select
            data_griglia_generica(k).Columns.Add("nome")
            data_griglia_generica(k).Columns.Add("pettorale")
            data_griglia_generica(k).Columns.Add("team")
            data_griglia_generica(k).Columns.Add("orario")
            data_griglia_generica(k).Columns.Add("naz")
            data_griglia_generica(k).Columns.Add("gara")
        Next


        ' k walks the tables 1 to 4 while c walks the four squad numbers, so grid k shows squad
        ' n_squadra_su_griglie + k - 1.
        k = 1
        For c = n_squadra_su_griglie To n_squadra_su_griglie + 3
            ' Takes every assignment row of squad c in the chosen competition and series. The rows
            ' are then sorted by pedana into myDataTable3.
            dr1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND serie='" & serie_iniziale & "' AND squadra=" & c)

            Dim myDataTable3 As New DataTable
            ' When the squad has no rows, myDataTable3 stays an empty table with no pedana column.
            ' The check at the top of the position loop keeps Select from being run on it.
            If dr1.Length > 0 Then
                Dim dg34 As DataTable
                dg34 = dr1.CopyToDataTable
                Dim dw34 As DataView = dg34.DefaultView
                dw34.Sort = "pedana ASC"
                myDataTable3 = dw34.ToTable
            End If

            ' Always six rows per grid, one per position. A position with no shooter keeps the
            ' "---" placeholder row, so every grid has the same height.
            For l = 1 To 6

                dr = data_griglia_generica(k).NewRow

                ' Defaults for an empty position. orario and gara get 0 rather than an empty
                ' string.
                dr("nome") = "---"
                dr("pettorale") = ""
                dr("bib") = ""
                dr("team") = ""
                dr("orario") = 0
                dr("naz") = ""
                dr("gara") = 0
                Select Case vg_flag_vis
                    Case 0, 3, 10, 13
                        dr("cat") = ""
                    Case 1, 11
                        dr("qua") = ""
                    Case 2, 12
                        dr("catqua") = ""
                End Select

                ' Only the first assignment found for position l is used. Its pettorale is then
                ' looked up in ds_tiratori for the shooter's details.
                If dr1.Length > 0 Then
                    Dim vFilter As String = "pedana=" & l
                    Dim dr15 As DataRow()
                    dr15 = myDataTable3.Select(vFilter)
                    If dr15.Length > 0 Then
                        ' A pettorale with no match in ds_tiratori leaves the placeholder row in
                        ' place.
                        Dim dr1_ll As DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dr15(0)("pettorale"))
                        If dr1_ll.Length > 0 Then
                            dr("bib") = dr1_ll(0)("bib")
                            ' Question marks in the stored name are turned back into apostrophes
                            ' for display.
                            dr("nome") = Replace(dr1_ll(0)("nome"), "?", "'")
                            dr("pettorale") = dr1_ll(0)("pettorale")
                            ' Modes 0–2 and 10–12 show the team_speciale value. Modes 3 and 13
                            ' show the plain team.
                            If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                dr("team") = dr1_ll(0)("team_speciale")
                            Else
                                dr("team") = dr1_ll(0)("team")
                            End If
                            dr("orario") = dr15(0)("orario")
                            dr("naz") = dr1_ll(0)("naz")
                            dr("gara") = dr1_ll(0)("gara")
                            Select Case vg_flag_vis
                                Case 0, 3, 10, 13
                                    dr("cat") = dr1_ll(0)("cat")
                                Case 1, 11
                                    dr("qua") = dr1_ll(0)("qua")
                                Case 2, 12
                                    ' The combined column joins category and qualification with a
                                    ' slash, for example "A/1".
                                    dr("catqua") = dr1_ll(0)("cat") & "/" & dr1_ll(0)("qua")

                            End Select

                        End If
                    End If
                End If
                data_griglia_generica(k).Rows.Add(dr)
                ' Marks each added row as unchanged, so the bound table starts with no pending
                ' edits.
                data_griglia_generica(k).AcceptChanges()
            Next
            k = k + 1
        Next
        ' Binding happens only after all four tables are filled, so each grid shows its complete
        ' six rows at once.
        DataGridView4.DataSource = data_griglia_generica(1)
        DataGridView5.DataSource = data_griglia_generica(2)
        DataGridView6.DataSource = data_griglia_generica(3)
        DataGridView7.DataSource = data_griglia_generica(4)


        ' Reset for grid 1 before the lookup: clear the schedule text, lock flag 0, hide
        ' PictureBox9, and show the open-lock image if its file exists.
        Label46.Text = ""
        picturebox_lucchetto(1) = 0
        PictureBox9.Visible = False

        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png")) Then
            PictureBox2.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png"))
            PictureBox2.Visible = True
        Else
            PictureBox2.Visible = False
        End If
        ' Lock state comes from the series-1 row of the squad shown in Label5. A null or missing
        ' scorrere_chiusa keeps the open-lock state.
        dr1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & Label5.Text & " AND serie='" & 1 & "'")
        If dr1.Length > 0 Then
            If Not IsDBNull(dr1(0)("scorrere_chiusa")) Then
                ' Only the value 1 counts as closed. The schedule label is filled only for closed
                ' squads, so open squads show no field/day text.
                If dr1(0)("scorrere_chiusa") = 1 Then
                    If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png")) Then
                        PictureBox2.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png"))
                        PictureBox2.Visible = True
                        ' The flag is set only inside the image-exists branch. A closed squad
                        ' whose lock image file is missing keeps flag 0.
                        picturebox_lucchetto(1) = 1
                        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/statino.png")) Then
                            PictureBox9.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/statino.png"))
                            PictureBox9.Visible = True
                        Else
                            PictureBox9.Visible = False
                        End If


                    Else
                        PictureBox2.Visible = False
                    End If
                    ' First writes "Day: x" from the series-1 schedule row. If the squad has any
                    ' schedule rows, that text is replaced by a header line and one field/day pair
                    ' per series.
                    dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label5.Text & " AND serie='" & 1 & "'")
                    If dr2.Length > 0 Then
                        Label46.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & dr2(0)("giorno")
                        dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label5.Text)
                        If dr2.Length > 0 Then
                            Dim myDataTable As DataTable
                            myDataTable = dr2.CopyToDataTable
                            Label46.Text = Resources.Master.Resources.stringhe.Generic_Campo & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & vbCrLf
                            ' The loop reads the first row of every series number from 1 to
                            ' numero_di_serie, so ds_odt is expected to hold one for each. With
                            ' three series the text ends like "2/1-3/1-1/2".
                            For sx = 1 To numero_di_serie
                                dr3 = myDataTable.Select("serie=" & sx)
                                If sx = 1 Then
                                    Label46.Text = Label46.Text & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                Else
                                    Label46.Text = Label46.Text & "-" & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                End If
                            Next
                        End If

                    End If
                End If

            End If
        End If

        ' Same reset-and-lookup sequence as grid 1, for the squad in Label6, using PictureBox3,
        ' PictureBox10 and Label47.
        Label47.Text = ""
        picturebox_lucchetto(2) = 0
        PictureBox10.Visible = False
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png")) Then
            PictureBox3.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png"))
            PictureBox3.Visible = True
        Else
            PictureBox3.Visible = False
        End If
        dr1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & Label6.Text & " AND serie='" & 1 & "'")
        If dr1.Length > 0 Then
            If Not IsDBNull(dr1(0)("scorrere_chiusa")) Then
                If dr1(0)("scorrere_chiusa") = 1 Then
                    If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png")) Then
                        PictureBox3.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png"))
                        PictureBox3.Visible = True
                        picturebox_lucchetto(2) = 1
                        ' Here PictureBox10 is only made visible, with no image loaded in this
                        ' method. Grid 1 instead loads statino.png into PictureBox9 first.
                        PictureBox10.Visible = True
                    Else
                        PictureBox3.Visible = False
                    End If
                    dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label6.Text & " AND serie='" & 1 & "'")
                    If dr2.Length > 0 Then
                        Label47.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & dr2(0)("giorno")
                        dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label6.Text)
                        If dr2.Length > 0 Then
                            Dim myDataTable As DataTable
                            myDataTable = dr2.CopyToDataTable
                            Label47.Text = Resources.Master.Resources.stringhe.Generic_Campo & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & vbCrLf
                            For sx = 1 To numero_di_serie
                                dr3 = myDataTable.Select("serie=" & sx)
                                If sx = 1 Then
                                    Label47.Text = Label47.Text & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                Else
                                    Label47.Text = Label47.Text & "-" & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                End If
                            Next
                        End If

                    End If
                End If

            End If
        End If

        ' Same sequence again for the squad in Label7, using PictureBox4, PictureBox11 and
        ' Label48.
        Label48.Text = ""
        picturebox_lucchetto(3) = 0
        PictureBox11.Visible = False
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png")) Then
            PictureBox4.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png"))
            PictureBox4.Visible = True
        Else
            PictureBox4.Visible = False
        End If
        dr1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & Label7.Text & " AND serie='" & 1 & "'")
        If dr1.Length > 0 Then
            If Not IsDBNull(dr1(0)("scorrere_chiusa")) Then
                If dr1(0)("scorrere_chiusa") = 1 Then
                    If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png")) Then
                        PictureBox4.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png"))
                        PictureBox4.Visible = True
                        picturebox_lucchetto(3) = 1
                        PictureBox11.Visible = True
                    Else
                        PictureBox4.Visible = False
                    End If
                    dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label7.Text & " AND serie='" & 1 & "'")
                    If dr2.Length > 0 Then
                        Label48.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & dr2(0)("giorno")
                        dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label7.Text)
                        If dr2.Length > 0 Then
                            Dim myDataTable As DataTable
                            myDataTable = dr2.CopyToDataTable
                            Label48.Text = Resources.Master.Resources.stringhe.Generic_Campo & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & vbCrLf
                            For sx = 1 To numero_di_serie
                                dr3 = myDataTable.Select("serie=" & sx)
                                If sx = 1 Then
                                    Label48.Text = Label48.Text & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                Else
                                    Label48.Text = Label48.Text & "-" & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                End If
                            Next
                        End If

                    End If
                End If

            End If
        End If
        ' Same sequence for the fourth squad in Label8, using PictureBox5, PictureBox12 and
        ' Label49.
        Label49.Text = ""
        picturebox_lucchetto(4) = 0
        PictureBox12.Visible = False
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png")) Then
            PictureBox5.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_unlock.png"))
            PictureBox5.Visible = True
        Else
            PictureBox5.Visible = False
        End If
        dr1 = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & Label8.Text & " AND serie='" & 1 & "'")
        If dr1.Length > 0 Then
            If Not IsDBNull(dr1(0)("scorrere_chiusa")) Then
                If dr1(0)("scorrere_chiusa") = 1 Then
                    If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png")) Then
                        PictureBox5.Image = Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/lock_lock.png"))
                        PictureBox5.Visible = True
                        picturebox_lucchetto(4) = 1
                        PictureBox12.Visible = True
                    Else
                        PictureBox5.Visible = False
                    End If
                    dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label8.Text & " AND serie='" & 1 & "'")
                    If dr2.Length > 0 Then
                        Label49.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & dr2(0)("giorno")
                        dr2 = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & Label8.Text)
                        If dr2.Length > 0 Then
                            Dim myDataTable As DataTable
                            myDataTable = dr2.CopyToDataTable
                            Label49.Text = Resources.Master.Resources.stringhe.Generic_Campo & "/" & Resources.Master.Resources.stringhe.Generic_Giorno & vbCrLf
                            For sx = 1 To numero_di_serie
                                dr3 = myDataTable.Select("serie=" & sx)
                                If sx = 1 Then
                                    Label49.Text = Label49.Text & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                Else
                                    Label49.Text = Label49.Text & "-" & dr3(0)("campo") & "/" & dr3(0)("giorno")
                                End If
                            Next
                        End If
                    End If
                End If

            End If
        End If
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Moves the four-grid window back by one squad. It stops at 1, so the first grid never shows
    ''' squad 0.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If n_squadra_su_griglie > 1 Then
            n_squadra_su_griglie = n_squadra_su_griglie - 1
            carico_squadre()
        End If
    End Sub

    ''' <summary>
    ''' Moves the window forward by one squad with no upper limit. Squad numbers beyond the last
    ''' simply load placeholder rows.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        n_squadra_su_griglie = n_squadra_su_griglie + 1
        carico_squadre()
    End Sub


    ''' <summary>
    ''' Clears the first criterion bound to Label5 and reruns the checks that depend on it. Nothing
    ''' happens while TextBox1 is empty or when vista_criteri is not 0 or 1. The label text is also
    ''' the grid's squad number, which carico_squadre writes again on its next run.
    ''' </summary>
    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        If TextBox1.Text <> "" Then

            Select Case vista_criteri
                Case 0, 1
                    Label5.Text = ""
                    ' In view 0 the label stands for criterion slot 1. The enrollment listing is
                    ' refreshed from slots 1 and 2, with Label34 read as a number.
                    If vista_criteri = 0 Then
                        criterio_tiratore(1) = ""
                        aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
                    Else
                        ' In view 1 the slot depends on the mode: slot 5 for modes 3 and 13,
                        ' otherwise slot 3, which also hides PictureBox1.
                        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                            criterio_tiratore(5) = ""
                        Else
                            criterio_tiratore(3) = ""
                            PictureBox1.Visible = False
                        End If

                    End If
                    ' For modes 0–2 and 10–12, team membership is recomputed from all eight
                    ' criterion slots after the change. A result of 0 clears Label10.
                    If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                        flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                        If flag_inserisci_team = 0 Then
                            Label10.Text = ""
                        End If
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Label5_Click for the second criterion. View 0 clears slot 2 and refreshes the
    ''' listing; view 1 clears slot 6. Team membership is then rechecked the same way.
    ''' </summary>
    Private Sub Label6_Click(sender As Object, e As EventArgs) Handles Label6.Click
        If TextBox1.Text <> "" Then

            Select Case vista_criteri
                Case 0, 1
                    Label6.Text = ""
                    If vista_criteri = 0 Then
                        criterio_tiratore(2) = ""
                        aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, Val(Label34.Text))
                    Else
                        criterio_tiratore(6) = ""
                    End If
                    If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                        flag_inserisci_team = verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8))
                        If flag_inserisci_team = 0 Then
                            Label10.Text = ""
                        End If
                    End If
            End Select

        End If

    End Sub
End Class
