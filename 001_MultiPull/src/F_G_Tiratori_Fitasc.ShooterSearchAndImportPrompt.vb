' Looks up a shooter picked in a search dialog, copies that record into this form's text boxes,
' criteria labels, flag picture and entry-fee list, and opens a file dialog for choosing a CSV to
' import. Button1_Click passes the typed name through the shared nome_db, shows F_G_Tiratori_db,
' then reads nome_db, tessera_db and ISSF_ID back once the dialog closes. Yes/no prompts report
' their answer through the shared appo_num, and a value of 1 ends the handler. The shared
' criterio_tiratore array carries the record's criteria to the labels, the fee list and the team
' check.
Imports System.IO

Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Membership year of the last record loaded; it is set to "" before each read, so a null
    ''' column leaves it empty.
    ''' </summary>
    Dim anno_db As String
    ''' <summary>
    ''' Code column of the last record loaded; it is reset the same way as anno_db.
    ''' </summary>
    Dim codice_db As String

    ''' <summary>
    ''' Set up afresh in Button2_Click on every click.
    ''' </summary>
    Friend WithEvents OFD As System.Windows.Forms.OpenFileDialog


    ''' <summary>
    ''' Fills the form from the first table row whose name and card number match the search dialog's
    ''' result. When nothing matches, only Label3 is cleared.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        nome_db = Replace(TextBox1.Text, "'", "?")
        If nome_db = "" Then nome_db = "A"

        Dim F_G_Tiratori_db As New F_G_Tiratori_db(0)
        F_G_Tiratori_db.ShowDialog()
        ' Needs a name plus either a card number or an ISSF_ID. The query itself filters only on
        ' name and card number, and quotes are doubled to keep the SQL literals intact.
        If nome_db <> "" And (tessera_db <> "" Or ISSF_ID <> "") Then
            Dim mydb As New DataTable
            mydb = GetTable("SELECT * FROM tab_tiratori_db WHERE nome = '" & Replace(nome_db, "'", "''") & "' AND tessera = '" & Replace(tessera_db, "'", "''") & "'")
            If mydb.Rows.Count > 0 Then

                'ANNO TESSERAMENTO
                If IsDBNull(mydb.Rows(0).Item("anno")) = False Then
                    ' Only when vg_DB_tipo is 2: if the stored year text differs from the current
                    ' year, the user is asked to confirm. A "no" exits before any field is
                    ' changed.
                    If vg_DB_tipo = 2 Then
                        If mydb.Rows(0).Item("anno") <> DateTime.Now.Year.ToString Then

                            Dim F_U_MsgBox_sino As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.tessera_scaduta, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                            F_U_MsgBox_sino.ShowDialog()
                            Me.Refresh()
                            If appo_num = 1 Then Exit Sub 'ho risposto no

                        End If
                    End If
                End If
                anno_db = ""
                If IsDBNull(mydb.Rows(0).Item("anno")) = False Then
                    anno_db = mydb.Rows(0).Item("anno")
                End If

                Dim societa_db As String = ""
                If IsDBNull(mydb.Rows(0).Item("descrsoc")) = False Then
                    societa_db = mydb.Rows(0).Item("descrsoc")
                End If
                codice_db = ""
                If IsDBNull(mydb.Rows(0).Item("codice")) = False Then
                    codice_db = mydb.Rows(0).Item("codice")
                End If

                ' Slots 1 and 2 come from the shared cat_db and qua_db. Slots 3 to 8 hold naz,
                ' sp1, sp2, sp3, societa and yer, with "" for nulls, so later code never sees
                ' DBNull.
                criterio_tiratore(1) = cat_db
                criterio_tiratore(2) = qua_db
                If IsDBNull(mydb.Rows(0).Item("naz")) = False Then
                    criterio_tiratore(3) = mydb.Rows(0).Item("naz")
                Else
                    criterio_tiratore(3) = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("sp1")) = False Then
                    criterio_tiratore(4) = mydb.Rows(0).Item("sp1")
                Else
                    criterio_tiratore(4) = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("sp2")) = False Then
                    criterio_tiratore(5) = mydb.Rows(0).Item("sp2")
                Else
                    criterio_tiratore(5) = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("sp3")) = False Then
                    criterio_tiratore(6) = mydb.Rows(0).Item("sp3")
                Else
                    criterio_tiratore(6) = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("societa")) = False Then
                    criterio_tiratore(7) = mydb.Rows(0).Item("societa")
                Else
                    criterio_tiratore(7) = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("yer")) = False Then
                    criterio_tiratore(8) = mydb.Rows(0).Item("yer")
                Else
                    criterio_tiratore(8) = ""
                End If

                ' vista_criteri picks which criteria fill Label5 to Label8. vg_flag_vis 3 or 13
                ' swaps in nationality and the flag picture.
                If vista_criteri = 0 Then
                    Label5.Text = criterio_tiratore(1)
                    Label6.Text = criterio_tiratore(2)
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        Label7.Text = criterio_tiratore(3)
                        Label8.Text = criterio_tiratore(4)
                        PictureBox1.Visible = True
                        ' The flag file is BaseDirectory/Flags/<naz>.jpg, so naz "ITA" loads
                        ' Flags/ITA.jpg. The picture is hidden when the file is absent, and also
                        ' when naz is empty.
                        Dim myfile As New FileInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg"))
                        If myfile.Exists = True Then
                            Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg")))
                        Else
                            PictureBox1.Visible = False
                        End If
                    Else
                        Label7.Text = criterio_tiratore(4)
                        Label8.Text = criterio_tiratore(5)
                    End If
                End If

                ' In this layout Label5 shows sp2 in flag modes 3 and 13, otherwise the
                ' nationality with its flag. Labels 6 to 8 always show sp3, societa and yer.
                If vista_criteri = 1 Then
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        Label5.Text = criterio_tiratore(5)
                        PictureBox1.Visible = False
                    Else
                        Label5.Text = criterio_tiratore(3)
                        PictureBox1.Visible = True
                        Dim myfile As New FileInfo(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg"))
                        If myfile.Exists = True Then
                            Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", criterio_tiratore(3) & ".jpg")))
                        Else
                            PictureBox1.Visible = False
                        End If
                    End If
                    Label6.Text = criterio_tiratore(6)
                    Label7.Text = criterio_tiratore(7)
                    Label8.Text = criterio_tiratore(8)
                End If

                ' The name is split on commas, e.g. "SMITH, john" gives surname "SMITH" and first
                ' name "John". Without a comma the first-name box keeps its old text.
                Dim vettdb As String() = nome_db.Split(",")
                TextBox1.Text = Replace(vettdb(0).ToUpper, "?", "'")
                If vettdb.Count > 1 Then
                    TextBox2.Text = Replace(StrConv(vettdb(1).Trim(), VbStrConv.ProperCase), "?", "'")
                End If
                TextBox4.Text = tessera_db
                TextBox3.Text = ISSF_ID
                vista_iscrizione = 0
                ' The entry view is reset to 0 before the fee list is rebuilt from category and
                ' qualification. Val turns a non-numeric Label34 into 0.
                aggiorno_listino_iscrizione(criterio_tiratore(1), criterio_tiratore(2), vista_iscrizione, CInt(Val(Label34.Text)))

                ' The birth date is split on "/", and only exactly three parts, such as "a/b/c",
                ' fill the three masks. Any other shape leaves the masks as they were.
                Dim vettdb1 As String() = mydb.Rows(0).Item("data_nascita").ToString().Split("/")
                If vettdb1.Count = 3 Then
                    C_Mask4.MaskedTextBox1.Text = vettdb1(0)
                    C_Mask5.MaskedTextBox1.Text = vettdb1(1)
                    C_Mask6.MaskedTextBox1.Text = vettdb1(2)
                End If
                If IsDBNull(mydb.Rows(0).Item("email")) = False Then
                    TextBox5.Text = mydb.Rows(0).Item("email")
                Else
                    TextBox5.Text = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("cellulare")) = False Then
                    TextBox6.Text = mydb.Rows(0).Item("cellulare")
                Else
                    TextBox6.Text = ""
                End If
                If IsDBNull(mydb.Rows(0).Item("cod_fis")) = False Then
                    TextBox7.Text = mydb.Rows(0).Item("cod_fis")
                Else
                    TextBox7.Text = ""
                End If

                ' The team is handled only in display modes 0, 1, 2, 10, 11 and 12. When
                ' verifico_appartenenza_team returns 0, the society label and team_speciale are
                ' emptied.
                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                    label10_abbrev(societa_db)
                    team_speciale = societa_db
                    flag_inserisci_team = CInt(verifico_appartenenza_team(codice_class, criterio_tiratore(1), criterio_tiratore(2), criterio_tiratore(3), criterio_tiratore(4), criterio_tiratore(5), criterio_tiratore(6), criterio_tiratore(7), criterio_tiratore(8)))
                    If flag_inserisci_team = 0 Then
                        Label10.Text = ""
                        team_speciale = ""
                    End If
                End If

                ' Cleared first so a previous shooter's tick does not carry over. It is set only
                ' for a non-null true socio_campo.
                CheckBox1.Checked = False
                If IsDBNull(mydb.Rows(0).Item("socio_campo")) = False Then
                    If CBool(mydb.Rows(0).Item("socio_campo")) Then CheckBox1.Checked = True 'è un socio del campo mostro i pallini
                End If

                ' Runs last, once every field above has been filled.
                vedi_faccia()

            Else
                Label3.Text = ""
            End If

        End If

    End Sub

    ''' <summary>
    ''' When vg_eco_iscrizione is 0, the user must confirm first, and a "no" stops before the dialog
    ''' opens. The dialog accepts one existing .csv file, and the chosen path stays in OFD.FileName.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If vg_eco_iscrizione = 0 Then
            Dim F_U_MsgBox_sino As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg7, Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
            F_U_MsgBox_sino.ShowDialog()
            Me.Refresh()
            If appo_num = 1 Then Exit Sub 'ho risposto no
        End If

        ' Emptied so an earlier selection is not offered again.
        OFD.FileName = ""
        OFD.Filter = "Microsoft Excel Files *.csv|*.csv"
        OFD.RestoreDirectory = True
        OFD.Title = "Choose Data-Base"
        OFD.CheckFileExists = True
        OFD.CheckPathExists = True
        OFD.Multiselect = False
        OFD.ShowDialog()

    End Sub


End Class
