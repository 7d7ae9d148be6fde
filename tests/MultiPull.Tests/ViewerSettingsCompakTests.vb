Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' A report shown before it runs, a field's radio link chosen on a fresh
''' database, and a Compak scheme chosen for the designer.
''' </summary>
Public Class ViewerSettingsCompakTests

    ''' <summary>The duration evaluation binds its viewer before Run; the viewer lists the pages Run made.</summary>
    <Fact>
    Public Sub Evaluation_viewer_lists_the_pages_its_report_made()
        ' Risposta is set before the form that shows the dialog is clicked, because the viewer
        ' opens during the click. The hook returns False for any other dialog so it leaves those
        ' alone.
        Avvio(Sub(principale)
                  Gara("DURATA", M.nome_disciplina(0), 25, 2)
                  Dim righe As String() = Nothing
                  Risposta = Function(dialogo)
                                 If TypeOf dialogo IsNot Multi_Pull.ReportViewer_eva Then Return False
                                 ' The list sits inside the user control Viewer1 rather than on
                                 ' the dialog, so it is found among Viewer1's own controls. It is
                                 ' read while the dialog is still open, which means the pages
                                 ' already exist before the viewer is shown.
                                 Dim elenco As ListBox = Controllo(Of Control)(dialogo, "Viewer1").Controls.OfType(Of ListBox)().First()
                                 righe = elenco.Items.Cast(Of Object)().Select(Function(r) r.ToString()).ToArray()
                                 Return True
                             End Function
                  Dim valutazione As New Multi_Pull.F_G_Gare_Evaluation_Fitasc("1", "25", "50")
                  valutazione.Show()
                  Application.DoEvents()
                  ' The value 60 typed here is what the assertion below expects to find among the
                  ' viewer's lines. So it must pass through Button1's report into a page.
                  valutazione.C_Mask7.MaskedTextBox1.Text = "60"
                  valutazione.Button1.PerformClick()
                  valutazione.Close()
                  ' If the viewer never opened, righe stays Nothing and this assertion fails.
                  Assert.Contains("60", righe)
              End Sub)
    End Sub

    ''' <summary>On a fresh database, field 1's radio link "EP096TM-C - Normal" is chosen and saved.</summary>
    <Fact>
    Public Sub Field_radio_link_is_chosen_and_saved_on_a_fresh_database()
        AvvioCampi(Sub(principale, dispositivo)
                       Dim f As New Multi_Pull.F_Setup_system(principale.SerialportDC1, principale.SerialportDC21)
                       f.Show()
                       Application.DoEvents()
                       ' The combo is nested inside the C_Combo_Setup_Tab1 user control, so
                       ' Controllo is applied twice: first to reach that control, then to reach
                       ' ComboBox2 inside it.
                       Dim collegamento As ComboBox = Controllo(Of ComboBox)(Controllo(Of Control)(f, "C_Combo_Setup_Tab1"), "ComboBox2")
                       collegamento.SelectedIndex = 2
                       ' Setting SelectedIndex in code does not raise SelectionChangeCommitted in
                       ' WinForms, so the form's handler is run by invoking
                       ' OnSelectionChangeCommitted directly.
                       Evento(collegamento, "OnSelectionChangeCommitted", EventArgs.Empty)
                       Controllo(Of Button)(f, "Button2").PerformClick()
                       f.Close()
                       ' Mid is 1-based, so this reads the single tenth character of campo1. The
                       ' test expects that character to read "1" after index 2 is chosen and
                       ' Button2 is clicked.
                       Assert.Equal("1", Mid(CStr(Leggi("SELECT campo1 FROM tab_cfg WHERE riga_buona=1").Rows(0)(0)), 10, 1))
                   End Sub)
    End Sub

    ''' <summary>Scheme 7 chosen in the scheme dialog shows its targets in the Compak designer.</summary>
    <Fact>
    Public Sub Compak_scheme_chosen_shows_its_targets_in_the_designer()
        Avvio(Sub(principale)
                  ' Only giro1piatt1 holds targets. Its pairs 03, 02, 01, 04 and 05 are the combo
                  ' indexes 3, 2, 1, 4 and 5 asserted for the five selectors below, and every
                  ' other round column is zeroed.
                  Esegui("INSERT INTO tab_schemi_compak (codice, descrizione, n_giri, giro1piatt1, giro1piatt2, giro1delay1, giro1delay2, giro1delayafter, giro2piatt1, giro2piatt2, giro2delay1, giro2delay2, giro2delayafter, giro3piatt1, giro3piatt2, giro3delay1, giro3delay2, giro3delayafter) " &
                         "VALUES (7, 'SETTE', 3, '0302010405', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000', '0000000000')")
                  Risposta = Function(dialogo)
                                 If TypeOf dialogo IsNot Multi_Pull.SportingSelect Then Return False
                                 Dim schemi As DataGridView = Controllo(Of DataGridView)(dialogo, "DataGridView1")
                                 ' The row is picked by the value in its first cell, not by its
                                 ' position, so scheme 7 is found wherever the grid sorts it.
                                 DoppioClic(schemi, schemi.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells(0).Value) = 7).Index)
                                 Return True
                             End Function
                  Dim designer As Multi_Pull.Chip_Compak = Multi_Pull.My.MyProject.Forms.Chip_Compak
                  designer.Show()
                  Application.DoEvents()
                  ' Button1 opens the scheme dialog that the Risposta hook answers by
                  ' double-clicking scheme 7.
                  designer.Button1.PerformClick()
                  Assert.Equal(7, CInt(designer.NumericUpDown1.Value))
                  Assert.Equal({3, 2, 1, 4, 5}, {designer.Compak_sel1, designer.Compak_sel2, designer.Compak_sel3, designer.Compak_sel4, designer.Compak_sel5}.Select(Function(c) c.ComboBox1.SelectedIndex).ToArray())
                  designer.Close()
              End Sub)
    End Sub

    ''' <summary>Scheme 8 saved with 5 rounds loads back with 5 rounds and its round-5 delay-after.</summary>
    <Fact>
    Public Sub Compak_scheme_saved_with_five_rounds_loads_them_back()
        Avvio(Sub(principale)
                  Dim designer As Multi_Pull.Chip_Compak = Multi_Pull.My.MyProject.Forms.Chip_Compak
                  designer.Show()
                  Application.DoEvents()
                  designer.NumericUpDown1.Value = 8
                  designer.NumericUpDown3.Value = 5
                  designer.Compak_sel21.ComboBox7.SelectedIndex = 6
                  designer.Button2.PerformClick()
                  ' The round count is set back to 3 before reloading. A passing check therefore
                  ' shows that carico_schema restored 5 from the saved row and did not just keep
                  ' the screen state.
                  designer.NumericUpDown3.Value = 3
                  designer.carico_schema(8)
                  Assert.Equal(5, CInt(designer.NumericUpDown3.Value))
                  Assert.Equal(6, designer.Compak_sel21.ComboBox7.SelectedIndex)
                  designer.Close()
              End Sub)
    End Sub

End Class
