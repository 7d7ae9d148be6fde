''' <summary>
''' Sets up one column-mapping row: CodiceColonna picks the caption in Label2, the optional tooltip
''' on ComboBox1, and what ComboBox1 offers. For most codes the choices are "---" plus the column
''' names of dt_appoggio_entries. For code 17 the choices are rows read from a table chosen by
''' flag_import_db_esterno. The selected text goes into flag_selezione_colonne at index
''' CodiceColonna, during Load and again on each selection change. CodiceColonna must therefore be
''' assigned before Load runs.
''' </summary>
Public Class C_Combo_Import

    ''' <summary>
    ''' Picks both the caption and the slot of flag_selezione_colonne this row writes. Captions
    ''' exist for 0 to 20; any other value leaves the label and combo untouched.
    ''' </summary>
    Public Property CodiceColonna As Integer
    Private Sub C_Combo_Import_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Tooltips are attached only when vg_tools equals 1, and codes 19 and 20 never get one.
        Select Case Me.CodiceColonna
            Case 0
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Codice
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load1)
            Case 1
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Cognome
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load2)
            Case 2
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Nome
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load3)
            Case 3
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Categoria & "(3)"
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load4)
            Case 4
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Qualifica & "(3)"
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load5)
            Case 5
                ' Code 5 depends on vg_flag_vis: 0 to 2 and 10 to 12 give the province caption, 3
                ' and 13 the nation caption. Any other value leaves Label2 with its designer text
                ' and no tooltip.
                Select Case vg_flag_vis
                    Case 0, 1, 2, 10, 11, 12
                        Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Provincia & "(3)"
                        If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load6)
                    Case 3, 13
                        Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Nazione
                        If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load7)
                End Select
            Case 6
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Datadinascita & "(" & Resources.Master.Resources.stringhe.F_G_Gare_load8 & "/" & Resources.Master.Resources.stringhe.F_G_Gare_load9 & "/" & Resources.Master.Resources.stringhe.F_G_Gare_load10 & ")"
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load8)
            Case 7
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Club
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load9)
            Case 8
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Tessera
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load10)
            Case 9
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Cellulare
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load11)
            Case 10
                Me.Label2.Text = "email"
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load12)
            Case 11
                Me.Label2.Text = "N. " & Resources.Master.Resources.stringhe.Generic_Iscrizione
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load13)
            Case 12
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Fucile
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load14)
            Case 13
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Cartucce
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load15)
            Case 14
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Team
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load16)
            Case 15
                Me.Label2.Text = "AP/PM"
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load17)
            Case 16
                ' vg_valuta is appended with no separator, so the currency text follows the
                ' payment caption directly.
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Pagamento & vg_valuta
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load18)
            Case 17
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione & " " & Resources.Master.Resources.stringhe.Generic_Tipo
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.C_Combo_load19)
            Case 18
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
                If vg_tools = 1 Then ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.F_G_Gare_load2)
            Case 19
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Squadra
            Case 20
                Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Posizione
        End Select

        Select Case Me.CodiceColonna
            ' Every code from 0 to 20 except 17 maps to an import column; 17 offers a registration
            ' type instead.
            Case 18, 19, 20, 0 To 16
                Me.ComboBox1.Items.Clear()
                Me.ComboBox1.Items.Add("---")
                ' Selecting "---" raises SelectedIndexChanged, which stores "---" before the
                ' column names are added. Adding items afterwards keeps index 0 selected.
                Me.ComboBox1.SelectedIndex = 0
                ' With no data rows the column names are skipped, so only "---" is offered even
                ' when the table has columns.
                If dt_appoggio_entries.Rows.Count > 0 Then
                    For i = 0 To dt_appoggio_entries.Columns.Count - 1
                        Me.ComboBox1.Items.Add(dt_appoggio_entries.Columns(i).ToString)
                    Next
                End If
                ' Records the current selection, "---", so a row the user never touches still has
                ' an entry.
                flag_selezione_colonne(Me.CodiceColonna) = Me.ComboBox1.Text
            Case 17

                ' Only sources 0 and 2 are handled. For any other value the combo keeps its
                ' designer items, and slot 17 is not written here.
                Select Case flag_import_db_esterno
                    Case 0
                        ' Lists the attributo values of the tab_gare_iscrizioni rows whose
                        ' cod_iscriz equals vg_eco_iscrizione, which is concatenated into the SQL
                        ' text.
                        Dim dt_tipologia As DataTable = U_OpenDB.GetTable("SELECT attributo FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione)
                        Me.ComboBox1.Items.Clear()
                        If dt_tipologia.Rows.Count > 0 Then
                            For i = 0 To dt_tipologia.Rows.Count - 1
                                Me.ComboBox1.Items.Add(dt_tipologia.Rows(i).Item("attributo"))
                            Next
                        Else
                            ' Unlike the column list, "---" is added only when no rows come back.
                            ' With rows, the first real value is preselected.
                            Me.ComboBox1.Items.Add("---")
                        End If
                        Me.ComboBox1.SelectedIndex = 0
                        flag_selezione_colonne(Me.CodiceColonna) = Me.ComboBox1.Text
                    Case 2
                        ' Follows the same pattern as source 0, but the choices come from the
                        ' tipologia column of chip_tab_tipologie, read through GenericChip.
                        Dim dt_tipologia As DataTable = GenericChip.apri_tab_chip("SELECT * FROM chip_tab_tipologie")
                        Me.ComboBox1.Items.Clear()
                        If dt_tipologia.Rows.Count > 0 Then
                            For i = 0 To dt_tipologia.Rows.Count - 1
                                Me.ComboBox1.Items.Add(dt_tipologia.Rows(i).Item("tipologia"))
                            Next
                        Else
                            Me.ComboBox1.Items.Add("---")
                        End If
                        Me.ComboBox1.SelectedIndex = 0
                        flag_selezione_colonne(Me.CodiceColonna) = Me.ComboBox1.Text
                End Select
        End Select
      
    End Sub

    ''' <summary>
    ''' Keeps the stored choice in step with the user's pick; it also fires when Load sets
    ''' SelectedIndex.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        flag_selezione_colonne(Me.CodiceColonna) = Me.ComboBox1.Text
    End Sub
End Class
