Imports System.IO
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Export.Excel
Imports GrapeCity.ActiveReports.Export.Html
Imports Ionic.Zip

Partial Public Class F_G_Gare_ranges
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This prepares the form on load: caption, icon and help button image, the help file for the
    ''' language, and the time combos for the two timed disciplines filled from the competition
    ''' record. It then sets which fields are enabled for vg_n_campi and which field is passed to
    ''' evidenza_campo_rif as the reference. It reads globals that must be set before the form
    ''' opens: vg_lingua, vg_lett_num, vg_discipline_atene, vg_gara_sel, vg_campo_odt_usato1 to 12,
    ''' vg_n_campi and vg_campo_rif.
    ''' </summary>
    Private Sub F_G_Gare_ranges_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The caption is read from the stringhe resource table each time the form loads, so any
        ' text set in the designer is replaced here, and changing the caption means editing that
        ' resource entry.
        Me.Text = Resources.Master.Resources.stringhe.F_Setup_load20

        ' The icon comes from the project resource cerchi_new, and assigning it here replaces any
        ' icon set in the designer.
        Me.Icon = My.Resources.cerchi_new

        ' The help image is built once, at the size Button4 has at load time, because
        ' Immagine_Pulsante_Help receives that width and height. If the button is resized later,
        ' the picture is not rebuilt, so the designer size decides how the image fits.
        Me.Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Me.Button4.Width, Me.Button4.Height)

        ' vg_lett_num equal to 0 selects one caption for Label100, and any other value selects the
        ' other.
        If vg_lett_num = 0 Then
            ' The test is an exact equality, so only 0 reaches this caption. A negative value
            ' falls to the other caption, just as 1 or 2 do.
            Me.Label100.Text = Resources.Master.Resources.stringhe.F_G_Gare_Ranges_load1
        Else
            ' Every nonzero vg_lett_num reaches this line, so this caption also serves as the
            ' fallback for any unexpected value.
            Me.Label100.Text = Resources.Master.Resources.stringhe.F_G_Gare_Ranges_load2
        End If

        ' When vg_lingua is 1, the Italian help file is used, and every other value falls back to
        ' English. The two files open at different topic constants. If the chosen file is missing,
        ' the HelpProvider is left unset and no help is attached to the form.
        Select Case vg_lingua

            ' Case Is = 1 is the same test as Case 1, so only the exact value 1 selects the
            ' Italian file.
            Case Is = 1

                ' The file is looked up in a Help folder under the application base directory.
                ' Path.Combine receives a single, already joined string here, so it returns that
                ' string as it is.
                Dim dir_full_doc_ita As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")

                ' File.Exists does not throw. It returns False for a missing file, an empty or
                ' invalid path, or a file the process cannot read, so any of these leaves the form
                ' without help instead of stopping the load.
                If IO.File.Exists(dir_full_doc_ita) = True Then

                    ' The path is built again here rather than taken from dir_full_doc_ita. Both
                    ' expressions give the same string, so renaming the help file means changing
                    ' both, or the existence check and the namespace would point at different
                    ' files.
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    ' The TopicId navigator makes HelpProvider1 open the file at a numeric topic
                    ' when F1 is pressed on the form, rather than at the contents page or an index
                    ' search. It needs the keyword set two lines below to know which topic to
                    ' open.
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' The constant comes from the Italian topic enumeration. The English branch
                    ' uses a different enumeration and constant, so the two files can number their
                    ' topics independently.
                    Dim h As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SCELTA_CAMPI
                    ' SetHelpKeyword takes a string, so the enum value is converted to its number
                    ' as text. The TopicId navigator then opens the help file at that numeric
                    ' topic.
                    Me.HelpProvider1.SetHelpKeyword(Me, h)

                End If

            ' Case Else also catches 0, negative and unassigned language codes, so the English
            ' file is the default whenever vg_lingua is anything but 1.
            Case Else

                ' In this branch dir_full_doc_ita holds the English file path. Variables declared
                ' inside a Case block are local to that block, which is why the same name can be
                ' declared again here.
                Dim dir_full_doc_ita As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")

                ' If the English file is missing too, the form ends up with no help file at all,
                ' because this branch has no fallback to the Italian one.
                If IO.File.Exists(dir_full_doc_ita) = True Then

                    ' As in the Italian branch, the namespace repeats the path expression used by
                    ' the existence check, so the two must stay identical.
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    ' HelpProvider1 registers only the form itself here, and no child control gets
                    ' its own navigator or keyword in this method.
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' IDH_TOPIC_MENU_BAR___RANGES is the English constant, while the Italian
                    ' branch opens IDH_TOPIC_SCELTA_CAMPI. The two languages therefore differ in
                    ' topic name as well as in file.
                    Dim h As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___RANGES
                    ' The same enum-to-text conversion as in the Italian branch applies, so the
                    ' number passed is this enumeration's value, not the Italian one.
                    Me.HelpProvider1.SetHelpKeyword(Me, h)

                End If

        End Select

        ' The time combos apply only to the disciplines nome_disciplina(9) and
        ' nome_disciplina(15). For every other discipline they are hidden and the client area
        ' narrows from 635 to 504 pixels wide. The branch below must keep both widths at the same
        ' height of 730.
        If vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then

            ' In this branch the hidden combos are neither cleared nor filled, so their Items and
            ' SelectedIndex stay as the designer left them.
            Me.ComboBox1.Visible = False
            Me.ComboBox2.Visible = False
            Me.ComboBox3.Visible = False
            Me.ComboBox4.Visible = False
            Me.ComboBox5.Visible = False
            Me.ComboBox6.Visible = False
            Me.ComboBox7.Visible = False
            Me.ComboBox8.Visible = False
            Me.ComboBox9.Visible = False
            Me.ComboBox10.Visible = False
            Me.ComboBox11.Visible = False
            Me.ComboBox12.Visible = False

            ' ClientSize sets the inner area, excluding the border and title bar, so the outer
            ' window adds whatever the current border style takes. The narrow layout is 131 pixels
            ' narrower than the wide one (635 minus 504).
            Me.ClientSize = New System.Drawing.Size(504, 730)

        Else

            ' The wider client area is set before the combos are filled, so the form already has
            ' its final size while they load.
            Me.ClientSize = New System.Drawing.Size(635, 730)

            ' Clearing first guarantees each list holds exactly the ten entries that the stored
            ' positions refer to, whatever the designer put in it.
            Me.ComboBox1.Items.Clear()
            ' The same Clear runs for each combo from ComboBox2 to ComboBox12. Clear also resets
            ' each combo's selection to index -1.
            Me.ComboBox2.Items.Clear()
            Me.ComboBox3.Items.Clear()
            Me.ComboBox4.Items.Clear()
            Me.ComboBox5.Items.Clear()
            Me.ComboBox6.Items.Clear()
            Me.ComboBox7.Items.Clear()
            Me.ComboBox8.Items.Clear()
            Me.ComboBox9.Items.Clear()
            Me.ComboBox10.Items.Clear()
            Me.ComboBox11.Items.Clear()
            ' Clearing must come before the Add calls below. With the order swapped, the lists
            ' would end up empty and the SelectedIndex = 4 assignments would throw.
            Me.ComboBox12.Items.Clear()

            ' The ten entries run from 1:15 to 3:30 in 15-minute steps, so index i stands for 1:15
            ' plus 15 times i minutes: index 0 is 1:15, index 4 is 2:15, index 9 is 3:30. The
            ' campoN_time columns store this position, not the time text. Inserting, removing or
            ' reordering entries therefore changes what every saved value means, and all twelve
            ' lists must keep the same order.
            Me.ComboBox1.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            ' Each entry is the time text, one space and the F_G_Eval_load9 resource text, joined
            ' with +, which for two Strings is plain concatenation. Changing that resource changes
            ' the displayed label but not the stored position.
            Me.ComboBox1.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox1.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            ' This tenth entry closes the list, so after all ten Add calls each combo holds
            ' positions 0 to 9.
            Me.ComboBox1.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Items are added as plain Strings. SelectedItem and Text therefore return the full
            ' label with its suffix, while SelectedIndex returns the position that campoN_time
            ' stores.
            Me.ComboBox2.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox2.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Add appends at the end only while the combo's Sorted property is off. With sorting
            ' on, entries would be placed alphabetically and the position-to-time rule would no
            ' longer hold.
            Me.ComboBox3.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox3.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Ten entries follow from the range: 1:15 to 3:30 is 135 minutes, which is 9 steps of
            ' 15 minutes, plus the starting entry.
            Me.ComboBox4.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox4.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' For a stored value of 7, ComboBox5 shows 3:00 and the suffix. 1:15 plus 7 times 15
            ' minutes is 1:15 plus 1:45, which gives 3:00.
            Me.ComboBox5.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox5.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' A stored value of 2 maps to 1:45 and 3 maps to 2:00. Every step from one index to
            ' the next is a fixed 15 minutes.
            Me.ComboBox6.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox6.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Each combo is filled separately with its own item list and no shared data source, so
            ' changing one list at run time does not affect the others.
            Me.ComboBox7.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox7.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Adding items does not move the selection, which stays at -1 from the Clear above
            ' until the default index is assigned after all twelve lists are filled.
            Me.ComboBox8.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox8.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' Until the SelectedIndex assignments below run, ComboBox9 has no selected entry even
            ' though its ten items are present.
            Me.ComboBox9.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox9.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' A stored 5 is 2:30 and a stored 6 is 2:45, the two entries right after the 2:15
            ' default.
            Me.ComboBox10.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox10.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' The resource suffix is read once per Add call, which makes 120 lookups across the
            ' twelve combos of ten entries each.
            Me.ComboBox11.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox11.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)

            ' ComboBox12 is the last list filled. After this block, every visible combo holds the
            ' same ten entries and is ready for the default index below.
            Me.ComboBox12.Items.Add("1:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("1:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("1:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("2:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("2:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("2:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("2:45 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("3:00 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("3:15 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            Me.ComboBox12.Items.Add("3:30 " + Resources.Master.Resources.stringhe.F_G_Eval_load9)
            ' Index 4 is 2:15, the fifth entry. It can only be set after the items exist, because
            ' an index past the item count throws. It is set for all twelve combos first, so any
            ' combo that the stored record does not reach keeps 2:15.
            Me.ComboBox1.SelectedIndex = 4
            ' Assigning SelectedIndex raises the combo's SelectedIndexChanged event when the value
            ' changes. Any handler attached to these combos therefore runs here, during Load,
            ' before the stored values are applied.
            Me.ComboBox2.SelectedIndex = 4
            Me.ComboBox3.SelectedIndex = 4
            Me.ComboBox4.SelectedIndex = 4
            Me.ComboBox5.SelectedIndex = 4
            Me.ComboBox6.SelectedIndex = 4
            Me.ComboBox7.SelectedIndex = 4
            Me.ComboBox8.SelectedIndex = 4
            Me.ComboBox9.SelectedIndex = 4
            Me.ComboBox10.SelectedIndex = 4
            Me.ComboBox11.SelectedIndex = 4
            ' ComboBox12 is the last default set. From here on, an exception while the record is
            ' read leaves the combos it has not reached showing 2:15 rather than empty.
            Me.ComboBox12.SelectedIndex = 4

            ' This expects vg_gara_sel to hold the numeric ID of the selected competition, since
            ' it is appended without quotes. dt_gare is not declared in this method, so the loaded
            ' table outlives it.
            dt_gare = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & vg_gara_sel)

            ' With no matching row, every combo keeps the 2:15 default. Only the first row is ever
            ' read.
            If dt_gare.Rows.Count > 0 Then

                ' ComboBoxN shows the stored time of the field whose number is in
                ' vg_campo_odt_usatoN, not necessarily field N. For example, when
                ' vg_campo_odt_usato1 is 7, ComboBox1 shows campo7_time. The column holds a list
                ' position from 0 to 9. A null keeps index 4, and a selector outside 1 to 12
                ' matches no Case and leaves the default untouched. A stored value above 9 or
                ' below -1 makes the SelectedIndex assignment throw, and -1 clears the selection.
                Select Case vg_campo_odt_usato1

                    ' Case 1 is the identity mapping. When every vg_campo_odt_usatoN equals N,
                    ' each combo shows the time stored in the column with its own number.
                    Case 1

                        ' IIf evaluates both arguments, so the column is read even when it is
                        ' null. The Object it returns is converted to Integer on assignment, and a
                        ' non-numeric stored value would fail that conversion.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    ' With vg_campo_odt_usato1 = 2, ComboBox1 takes campo2_time. A stored 0 there
                    ' shows 1:15, and a null shows 2:15 through the fallback.
                    Case 2

                        ' Comparing IsDBNull with True gives the same Boolean as IsDBNull alone,
                        ' so the condition is only the null test. A column holding 0 is not null
                        ' and selects 1:15.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        ' A stored 3 in campo3_time shows 2:00, because 1:15 plus 3 times 15
                        ' minutes is 2:00.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        ' A stored 1 in campo4_time selects the second entry, 1:30.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        ' A stored 4 selects 2:15, which is also the null fallback. On screen, a
                        ' stored 2:15 and a missing value therefore look the same.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        ' A stored 8 in campo6_time shows 3:15: 1:15 plus 120 minutes.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        ' A stored 9 in campo8_time shows 3:30, the last entry, and any larger
                        ' stored value has no entry to select.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        ' A stored 6 in campo9_time shows 2:45, because 1:15 plus 90 minutes is
                        ' 2:45.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        ' Selectors 10 to 12 reach the highest columns, campo10_time to
                        ' campo12_time, in exactly the same way as the lower ones.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        ' Case 12 is the highest column read. Any selector above 12 leaves
                        ' ComboBox1 at the 2:15 default set earlier.
                        Me.ComboBox1.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' This is the same mapping as above, for ComboBox2 driven by vg_campo_odt_usato2.
                ' The following blocks repeat it for combos 3 to 12, each reading its own
                ' selector.
                Select Case vg_campo_odt_usato2

                    Case 1

                        ' ComboBox2 takes campo1_time here, so if vg_campo_odt_usato1 is also 1,
                        ' ComboBox1 and ComboBox2 show the same stored time.
                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox2.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Two selectors may hold the same number. With vg_campo_odt_usato3 and
                ' vg_campo_odt_usato4 both equal to 5, ComboBox3 and ComboBox4 both show
                ' campo5_time.
                Select Case vg_campo_odt_usato3

                    Case 1

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox3.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Each block writes only its own combo, so the blocks would give the same result
                ' in any order. An exception inside one block, however, leaves every later block
                ' and the rest of this method unrun.
                Select Case vg_campo_odt_usato4

                    Case 1

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox4.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' With vg_campo_odt_usato5 = 12 and campo12_time = 8, ComboBox5 shows 3:15,
                ' because 1:15 plus 8 times 15 minutes is 3:15.
                Select Case vg_campo_odt_usato5

                    Case 1

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox5.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Rows(0)(name) looks the column up by name, so a renamed or missing campoN_time
                ' column throws ArgumentException at the first case that reads it.
                Select Case vg_campo_odt_usato6

                    Case 1

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox6.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Only campo1_time to campo12_time are read from the row. The other columns
                ' returned by SELECT * are loaded into dt_gare but not used in this method.
                Select Case vg_campo_odt_usato7

                    Case 1

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox7.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' With vg_campo_odt_usato8 = 9 and campo9_time = 9, ComboBox8 shows 3:30, the last
                ' entry in its list.
                Select Case vg_campo_odt_usato8

                    Case 1

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox8.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Every block reads Rows(0) of the same dt_gare table, so all twelve combos
                ' reflect one row fetched once, not one query per combo.
                Select Case vg_campo_odt_usato9

                    Case 1

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox9.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' Selectors 10 to 12 still reach their columns even when vg_n_campi later disables
                ' fields 9 to 12, because the time mapping runs before the layout is decided.
                Select Case vg_campo_odt_usato10

                    Case 1

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox10.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' The combos are loaded before the field layout below, so a combo that vg_n_campi
                ' disables still shows its stored time.
                Select Case vg_campo_odt_usato11

                    Case 1

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox11.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

                ' This is the last mapping. Nothing in this method writes the combo positions back
                ' to tab_gare.
                Select Case vg_campo_odt_usato12

                    Case 1

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo1_time")) = True, 4, dt_gare.Rows(0)("campo1_time"))

                    Case 2

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo2_time")) = True, 4, dt_gare.Rows(0)("campo2_time"))

                    Case 3

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo3_time")) = True, 4, dt_gare.Rows(0)("campo3_time"))

                    Case 4

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo4_time")) = True, 4, dt_gare.Rows(0)("campo4_time"))

                    Case 5

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo5_time")) = True, 4, dt_gare.Rows(0)("campo5_time"))

                    Case 6

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo6_time")) = True, 4, dt_gare.Rows(0)("campo6_time"))

                    Case 7

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo7_time")) = True, 4, dt_gare.Rows(0)("campo7_time"))

                    Case 8

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo8_time")) = True, 4, dt_gare.Rows(0)("campo8_time"))

                    Case 9

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo9_time")) = True, 4, dt_gare.Rows(0)("campo9_time"))

                    Case 10

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo10_time")) = True, 4, dt_gare.Rows(0)("campo10_time"))

                    Case 11

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo11_time")) = True, 4, dt_gare.Rows(0)("campo11_time"))

                    Case 12

                        Me.ComboBox12.SelectedIndex = IIf(IsDBNull(dt_gare.Rows(0)("campo12_time")) = True, 4, dt_gare.Rows(0)("campo12_time"))

                End Select

            End If

        End If

        ' vg_n_campi sets how many of the twelve fields stay usable: 0 keeps 2, 1 keeps 4, 2 and 3
        ' keep 6, and 4 keeps 8. Any other value leaves all twelve as the designer set them. Field
        ' N is disabled together with LabelN and, for the two timed disciplines, ComboBoxN. Fields
        ' 1 and 2 and their labels are never touched here, and nothing is set back to Enabled, so
        ' a wider layout relies on the controls starting enabled.
        Select Case vg_n_campi

            ' With 0, the ten fields C_Schema253 to C_Schema2512 and the ten labels Label3 to
            ' Label12 are disabled, leaving C_Schema251 and C_Schema252 as the only enabled
            ' fields.
            Case Is = 0


                ' The fields are disabled from the highest number down. Each assignment is
                ' independent, so the order has no effect on the result.
                Me.C_Schema2512.Enabled = False
                Me.C_Schema2511.Enabled = False
                Me.C_Schema2510.Enabled = False
                Me.C_Schema259.Enabled = False
                Me.C_Schema258.Enabled = False
                Me.C_Schema257.Enabled = False
                Me.C_Schema256.Enabled = False
                Me.C_Schema255.Enabled = False
                Me.C_Schema254.Enabled = False
                Me.C_Schema253.Enabled = False

                ' Each label is disabled together with the field of the same number, Label12 with
                ' C_Schema2512 and so on, so label and field states stay paired.
                Me.Label12.Enabled = False
                Me.Label11.Enabled = False
                Me.Label10.Enabled = False
                Me.Label9.Enabled = False
                Me.Label8.Enabled = False
                Me.Label7.Enabled = False
                Me.Label6.Enabled = False
                Me.Label5.Enabled = False
                Me.Label4.Enabled = False
                Me.Label3.Enabled = False

                ' Combos are disabled only for the disciplines that show them. For all others they
                ' are already hidden.
                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                    ' A disabled combo keeps the index loaded from the record, so its time stays
                    ' visible but cannot be changed.
                    Me.ComboBox3.Enabled = False
                    Me.ComboBox4.Enabled = False
                    Me.ComboBox5.Enabled = False
                    Me.ComboBox6.Enabled = False
                    Me.ComboBox7.Enabled = False
                    Me.ComboBox8.Enabled = False
                    Me.ComboBox9.Enabled = False
                    Me.ComboBox10.Enabled = False
                    Me.ComboBox11.Enabled = False
                    Me.ComboBox12.Enabled = False

                End If

            ' With 1, eight fields, eight labels and, for the timed disciplines, eight combos
            ' (numbers 5 to 12) are disabled, leaving numbers 1 to 4 usable.
            Case Is = 1

                ' This is case 0's list without C_Schema253 and C_Schema254, which stay enabled
                ' here.
                Me.C_Schema2512.Enabled = False
                Me.C_Schema2511.Enabled = False
                Me.C_Schema2510.Enabled = False
                Me.C_Schema259.Enabled = False
                Me.C_Schema258.Enabled = False
                Me.C_Schema257.Enabled = False
                Me.C_Schema256.Enabled = False
                Me.C_Schema255.Enabled = False

                ' Label5 to Label12 pair with the eight fields disabled above.
                Me.Label12.Enabled = False
                Me.Label11.Enabled = False
                Me.Label10.Enabled = False
                Me.Label9.Enabled = False
                Me.Label8.Enabled = False
                Me.Label7.Enabled = False
                Me.Label6.Enabled = False
                Me.Label5.Enabled = False

                ' The discipline test is the same one that decided whether the combos are shown,
                ' so only visible combos are disabled.
                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                    ' ComboBox5 to ComboBox12 match fields 5 to 12, and ComboBox1 to ComboBox4
                    ' keep their enabled state.
                    Me.ComboBox5.Enabled = False
                    Me.ComboBox6.Enabled = False
                    Me.ComboBox7.Enabled = False
                    Me.ComboBox8.Enabled = False
                    Me.ComboBox9.Enabled = False
                    Me.ComboBox10.Enabled = False
                    Me.ComboBox11.Enabled = False
                    Me.ComboBox12.Enabled = False

                End If

            ' 2 and 3 share the same layout with six active fields.
            Case Is = 2, 3

                ' With 2 or 3, the six fields C_Schema257 to C_Schema2512 are disabled, and fields
                ' 1 to 6 remain.
                Me.C_Schema2512.Enabled = False
                Me.C_Schema2511.Enabled = False
                Me.C_Schema2510.Enabled = False
                Me.C_Schema259.Enabled = False
                Me.C_Schema258.Enabled = False
                Me.C_Schema257.Enabled = False

                ' Label7 to Label12 pair with the six disabled fields.
                Me.Label12.Enabled = False
                Me.Label11.Enabled = False
                Me.Label10.Enabled = False
                Me.Label9.Enabled = False
                Me.Label8.Enabled = False
                Me.Label7.Enabled = False

                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                    ' ComboBox7 to ComboBox12 follow the same six numbers as the fields and
                    ' labels.
                    Me.ComboBox7.Enabled = False
                    Me.ComboBox8.Enabled = False
                    Me.ComboBox9.Enabled = False
                    Me.ComboBox10.Enabled = False
                    Me.ComboBox11.Enabled = False
                    Me.ComboBox12.Enabled = False

                End If

            ' With 4, only fields 9 to 12 are disabled, the smallest reduction among the cases,
            ' and eight fields stay usable.
            Case Is = 4

                ' C_Schema2512 down to C_Schema259 are four fields, matching the 8 of 12 kept.
                Me.C_Schema2512.Enabled = False
                Me.C_Schema2511.Enabled = False
                Me.C_Schema2510.Enabled = False
                Me.C_Schema259.Enabled = False

                ' Label9 to Label12 pair with the four fields above.
                Me.Label12.Enabled = False
                Me.Label11.Enabled = False
                Me.Label10.Enabled = False
                Me.Label9.Enabled = False

                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                    ' ComboBox9 to ComboBox12 are disabled only for the timed disciplines,
                    ' completing the cut to eight usable fields.
                    Me.ComboBox9.Enabled = False
                    Me.ComboBox10.Enabled = False
                    Me.ComboBox11.Enabled = False
                    Me.ComboBox12.Enabled = False

                End If

        End Select

        ' 0 means no reference field was found. Values 1 to 12 are field positions, matching
        ' C_Schema251 to C_Schema2512 in order.
        Dim campo_rif As Integer = 0

        ' This finds the field whose TextBox1 holds the reference value vg_campo_rif, written
        ' either as the number or as the letter at the same alphabet position: 1 or A, 2 or B, up
        ' to 12 or L. Each If overwrites campo_rif, so when several fields match, the
        ' highest-numbered one wins. With no match, or with vg_campo_rif outside 1 to 12,
        ' campo_rif stays 0. Disabled fields are scanned too, since Enabled is not checked.
        Select Case vg_campo_rif

            ' With vg_campo_rif = 1, C_Schema252 holding A and C_Schema255 holding 1, the field 2
            ' test sets campo_rif to 2. The field 5 test then overwrites it, so 5 is passed on.
            Case Is = 1

                ' VB's And evaluates both operands, so every comparison on the line runs even when
                ' the text is empty. Since the operands only read Text, the result is the same as
                ' with AndAlso.
                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "1" Or C_Schema251.TextBox1.Text = "A") Then campo_rif = 1
                ' The whole string is compared, so " 1" with a leading space does not match. Under
                ' the default binary Option Compare, a lowercase "a" does not match either.
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "1" Or C_Schema252.TextBox1.Text = "A") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "1" Or C_Schema253.TextBox1.Text = "A") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "1" Or C_Schema254.TextBox1.Text = "A") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "1" Or C_Schema255.TextBox1.Text = "A") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "1" Or C_Schema256.TextBox1.Text = "A") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "1" Or C_Schema257.TextBox1.Text = "A") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "1" Or C_Schema258.TextBox1.Text = "A") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "1" Or C_Schema259.TextBox1.Text = "A") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "1" Or C_Schema2510.TextBox1.Text = "A") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "1" Or C_Schema2511.TextBox1.Text = "A") Then campo_rif = 11
                ' C_Schema2512 is tested last, so a match here overrides every earlier one for
                ' this value.
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "1" Or C_Schema2512.TextBox1.Text = "A") Then campo_rif = 12

            ' Case 2 accepts "2" or "B", B being the second letter, the same position as the
            ' number.
            Case Is = 2

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "2" Or C_Schema251.TextBox1.Text = "B") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "2" Or C_Schema252.TextBox1.Text = "B") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "2" Or C_Schema253.TextBox1.Text = "B") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "2" Or C_Schema254.TextBox1.Text = "B") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "2" Or C_Schema255.TextBox1.Text = "B") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "2" Or C_Schema256.TextBox1.Text = "B") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "2" Or C_Schema257.TextBox1.Text = "B") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "2" Or C_Schema258.TextBox1.Text = "B") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "2" Or C_Schema259.TextBox1.Text = "B") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "2" Or C_Schema2510.TextBox1.Text = "B") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "2" Or C_Schema2511.TextBox1.Text = "B") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "2" Or C_Schema2512.TextBox1.Text = "B") Then campo_rif = 12

            ' Case 3 accepts "3" or "C". If one field holds "3" and another holds "C", both match
            ' and the higher field number is kept.
            Case Is = 3

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "3" Or C_Schema251.TextBox1.Text = "C") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "3" Or C_Schema252.TextBox1.Text = "C") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "3" Or C_Schema253.TextBox1.Text = "C") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "3" Or C_Schema254.TextBox1.Text = "C") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "3" Or C_Schema255.TextBox1.Text = "C") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "3" Or C_Schema256.TextBox1.Text = "C") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "3" Or C_Schema257.TextBox1.Text = "C") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "3" Or C_Schema258.TextBox1.Text = "C") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "3" Or C_Schema259.TextBox1.Text = "C") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "3" Or C_Schema2510.TextBox1.Text = "C") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "3" Or C_Schema2511.TextBox1.Text = "C") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "3" Or C_Schema2512.TextBox1.Text = "C") Then campo_rif = 12

            ' Case 4 accepts "4" or "D", D being the fourth letter.
            Case Is = 4

                ' If no field holds "4" or "D", none of the twelve tests fires and campo_rif keeps
                ' the 0 it was declared with.
                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "4" Or C_Schema251.TextBox1.Text = "D") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "4" Or C_Schema252.TextBox1.Text = "D") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "4" Or C_Schema253.TextBox1.Text = "D") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "4" Or C_Schema254.TextBox1.Text = "D") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "4" Or C_Schema255.TextBox1.Text = "D") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "4" Or C_Schema256.TextBox1.Text = "D") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "4" Or C_Schema257.TextBox1.Text = "D") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "4" Or C_Schema258.TextBox1.Text = "D") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "4" Or C_Schema259.TextBox1.Text = "D") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "4" Or C_Schema2510.TextBox1.Text = "D") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "4" Or C_Schema2511.TextBox1.Text = "D") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "4" Or C_Schema2512.TextBox1.Text = "D") Then campo_rif = 12

            ' Case 5 accepts "5" or "E", E being the fifth letter.
            Case Is = 5

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "5" Or C_Schema251.TextBox1.Text = "E") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "5" Or C_Schema252.TextBox1.Text = "E") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "5" Or C_Schema253.TextBox1.Text = "E") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "5" Or C_Schema254.TextBox1.Text = "E") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "5" Or C_Schema255.TextBox1.Text = "E") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "5" Or C_Schema256.TextBox1.Text = "E") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "5" Or C_Schema257.TextBox1.Text = "E") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "5" Or C_Schema258.TextBox1.Text = "E") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "5" Or C_Schema259.TextBox1.Text = "E") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "5" Or C_Schema2510.TextBox1.Text = "E") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "5" Or C_Schema2511.TextBox1.Text = "E") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "5" Or C_Schema2512.TextBox1.Text = "E") Then campo_rif = 12

            ' Case 6 accepts "6" or "F". If only C_Schema253 holds F, campo_rif becomes 3.
            Case Is = 6

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "6" Or C_Schema251.TextBox1.Text = "F") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "6" Or C_Schema252.TextBox1.Text = "F") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "6" Or C_Schema253.TextBox1.Text = "F") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "6" Or C_Schema254.TextBox1.Text = "F") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "6" Or C_Schema255.TextBox1.Text = "F") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "6" Or C_Schema256.TextBox1.Text = "F") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "6" Or C_Schema257.TextBox1.Text = "F") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "6" Or C_Schema258.TextBox1.Text = "F") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "6" Or C_Schema259.TextBox1.Text = "F") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "6" Or C_Schema2510.TextBox1.Text = "F") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "6" Or C_Schema2511.TextBox1.Text = "F") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "6" Or C_Schema2512.TextBox1.Text = "F") Then campo_rif = 12

            ' Case 7 accepts "7" or "G", G being the seventh letter.
            Case Is = 7

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "7" Or C_Schema251.TextBox1.Text = "G") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "7" Or C_Schema252.TextBox1.Text = "G") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "7" Or C_Schema253.TextBox1.Text = "G") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "7" Or C_Schema254.TextBox1.Text = "G") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "7" Or C_Schema255.TextBox1.Text = "G") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "7" Or C_Schema256.TextBox1.Text = "G") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "7" Or C_Schema257.TextBox1.Text = "G") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "7" Or C_Schema258.TextBox1.Text = "G") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "7" Or C_Schema259.TextBox1.Text = "G") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "7" Or C_Schema2510.TextBox1.Text = "G") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "7" Or C_Schema2511.TextBox1.Text = "G") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "7" Or C_Schema2512.TextBox1.Text = "G") Then campo_rif = 12

            ' Case 8 accepts "8" or "H", H being the eighth letter.
            Case Is = 8

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "8" Or C_Schema251.TextBox1.Text = "H") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "8" Or C_Schema252.TextBox1.Text = "H") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "8" Or C_Schema253.TextBox1.Text = "H") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "8" Or C_Schema254.TextBox1.Text = "H") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "8" Or C_Schema255.TextBox1.Text = "H") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "8" Or C_Schema256.TextBox1.Text = "H") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "8" Or C_Schema257.TextBox1.Text = "H") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "8" Or C_Schema258.TextBox1.Text = "H") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "8" Or C_Schema259.TextBox1.Text = "H") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "8" Or C_Schema2510.TextBox1.Text = "H") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "8" Or C_Schema2511.TextBox1.Text = "H") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "8" Or C_Schema2512.TextBox1.Text = "H") Then campo_rif = 12

            ' Case 9 accepts "9" or the capital letter "I". A field holding the digit "1" does not
            ' satisfy this case.
            Case Is = 9

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "9" Or C_Schema251.TextBox1.Text = "I") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "9" Or C_Schema252.TextBox1.Text = "I") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "9" Or C_Schema253.TextBox1.Text = "I") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "9" Or C_Schema254.TextBox1.Text = "I") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "9" Or C_Schema255.TextBox1.Text = "I") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "9" Or C_Schema256.TextBox1.Text = "I") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "9" Or C_Schema257.TextBox1.Text = "I") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "9" Or C_Schema258.TextBox1.Text = "I") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "9" Or C_Schema259.TextBox1.Text = "I") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "9" Or C_Schema2510.TextBox1.Text = "I") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "9" Or C_Schema2511.TextBox1.Text = "I") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "9" Or C_Schema2512.TextBox1.Text = "I") Then campo_rif = 12

            ' Matching compares the whole text, so a field holding 1 does not match this case, and
            ' 10 does not match case 1.
            Case Is = 10

                ' "J", the tenth letter, pairs with "10", and the two-character number must match
                ' exactly.
                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "10" Or C_Schema251.TextBox1.Text = "J") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "10" Or C_Schema252.TextBox1.Text = "J") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "10" Or C_Schema253.TextBox1.Text = "J") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "10" Or C_Schema254.TextBox1.Text = "J") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "10" Or C_Schema255.TextBox1.Text = "J") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "10" Or C_Schema256.TextBox1.Text = "J") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "10" Or C_Schema257.TextBox1.Text = "J") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "10" Or C_Schema258.TextBox1.Text = "J") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "10" Or C_Schema259.TextBox1.Text = "J") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "10" Or C_Schema2510.TextBox1.Text = "J") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "10" Or C_Schema2511.TextBox1.Text = "J") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "10" Or C_Schema2512.TextBox1.Text = "J") Then campo_rif = 12

            ' Case 11 accepts "11" or "K", K being the eleventh letter.
            Case Is = 11

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "11" Or C_Schema251.TextBox1.Text = "K") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "11" Or C_Schema252.TextBox1.Text = "K") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "11" Or C_Schema253.TextBox1.Text = "K") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "11" Or C_Schema254.TextBox1.Text = "K") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "11" Or C_Schema255.TextBox1.Text = "K") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "11" Or C_Schema256.TextBox1.Text = "K") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "11" Or C_Schema257.TextBox1.Text = "K") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "11" Or C_Schema258.TextBox1.Text = "K") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "11" Or C_Schema259.TextBox1.Text = "K") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "11" Or C_Schema2510.TextBox1.Text = "K") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "11" Or C_Schema2511.TextBox1.Text = "K") Then campo_rif = 11
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "11" Or C_Schema2512.TextBox1.Text = "K") Then campo_rif = 12

            ' Case 12 accepts "12" or "L", the twelfth letter. A vg_campo_rif of 13 or more
            ' matches no case.
            Case Is = 12

                If C_Schema251.TextBox1.Text <> "" And (C_Schema251.TextBox1.Text = "12" Or C_Schema251.TextBox1.Text = "L") Then campo_rif = 1
                If C_Schema252.TextBox1.Text <> "" And (C_Schema252.TextBox1.Text = "12" Or C_Schema252.TextBox1.Text = "L") Then campo_rif = 2
                If C_Schema253.TextBox1.Text <> "" And (C_Schema253.TextBox1.Text = "12" Or C_Schema253.TextBox1.Text = "L") Then campo_rif = 3
                If C_Schema254.TextBox1.Text <> "" And (C_Schema254.TextBox1.Text = "12" Or C_Schema254.TextBox1.Text = "L") Then campo_rif = 4
                If C_Schema255.TextBox1.Text <> "" And (C_Schema255.TextBox1.Text = "12" Or C_Schema255.TextBox1.Text = "L") Then campo_rif = 5
                If C_Schema256.TextBox1.Text <> "" And (C_Schema256.TextBox1.Text = "12" Or C_Schema256.TextBox1.Text = "L") Then campo_rif = 6
                If C_Schema257.TextBox1.Text <> "" And (C_Schema257.TextBox1.Text = "12" Or C_Schema257.TextBox1.Text = "L") Then campo_rif = 7
                If C_Schema258.TextBox1.Text <> "" And (C_Schema258.TextBox1.Text = "12" Or C_Schema258.TextBox1.Text = "L") Then campo_rif = 8
                If C_Schema259.TextBox1.Text <> "" And (C_Schema259.TextBox1.Text = "12" Or C_Schema259.TextBox1.Text = "L") Then campo_rif = 9
                If C_Schema2510.TextBox1.Text <> "" And (C_Schema2510.TextBox1.Text = "12" Or C_Schema2510.TextBox1.Text = "L") Then campo_rif = 10
                If C_Schema2511.TextBox1.Text <> "" And (C_Schema2511.TextBox1.Text = "12" Or C_Schema2511.TextBox1.Text = "L") Then campo_rif = 11
                ' This last test can overwrite any earlier match, so field 12 wins whenever it
                ' holds "12" or "L".
                If C_Schema2512.TextBox1.Text <> "" And (C_Schema2512.TextBox1.Text = "12" Or C_Schema2512.TextBox1.Text = "L") Then campo_rif = 12

        End Select

        ' This always runs and receives 0 when no field matched the reference value.
        evidenza_campo_rif(campo_rif)

    End Sub

End Class
