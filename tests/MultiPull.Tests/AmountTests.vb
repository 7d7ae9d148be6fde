Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' Amounts keep their value from the screen where they are typed or stored to the
''' printed report, whatever the machine's regional format (the tests run under the C locale).
''' </summary>
Public Class AmountTests

    ' The entry receipt of a shooter who paid a fee of 40: gross 40,00, withholding 8,00, net 32,00.
    <Fact>
    Public Sub Entry_receipt_shows_the_fee_paid()
        ' The whole test runs as the body given to Avvio, so the forms below are created, shown
        ' and driven inside the started program.
        Avvio(
            Sub(principale)
                ' A fresh competition is set up before the registration form is made, so row 0 of
                ' its grid, double-clicked below, is the shooter registered here.
                SetupRegistrationTests.NuovaGara("RICEVUTA", 0, 50)
                Dim form As New Multi_Pull.F_G_Tiratori_Fitasc()
                form.Show()
                ' DoEvents lets the messages queued by Show run before the fields are filled in.
                Application.DoEvents()
                ' Chiamo calls this method by its name; it resets the form to a blank new
                ' registration before anything is typed.
                Chiamo(form, "pulisci_nuova_iscrizione")
                form.TextBox1.Text = "ROSSI"
                form.TextBox2.Text = "Mario"
                form.TextBox4.Text = "ROS1"
                ' The fee goes into the masked box inside C_Mask1 as a user types it, with no
                ' decimals.
                form.C_Mask1.MaskedTextBox1.Text = "40"
                ' The save handler is called directly with its sender and empty arguments. It
                ' stores the shooter, so the double-click on row 0 reopens what was stored.
                Chiamo(form, "Button6_Click", form.Button6, EventArgs.Empty)
                DoppioClic(form.DataGridView1, 0)
                Dim ricevuta As String() = Nothing
                ' Risposta decides which shown form this test answers. A ReportViewer has its
                ' document read back as text lines and counts as handled; any other form returns
                ' False and is left alone.
                Risposta = Function(f)
                               If TypeOf f IsNot Multi_Pull.ReportViewer Then Return False
                               ricevuta = ResultsRankingTests.Righe(DirectCast(f, Multi_Pull.ReportViewer).Viewer1.Document)
                               Return True
                           End Function
                ' Printing opens the viewer caught above, so ricevuta is filled only if the print
                ' reached it.
                form.Button9.PerformClick()
                form.Close()
                ' NotNull comes first, so a print that never showed fails here and not inside
                ' Contains.
                Assert.NotNull(ricevuta)
                Assert.Contains("40,00", ricevuta)
                Assert.Contains("8,00", ricevuta)
                Assert.Contains("32,00", ricevuta)
            End Sub)
    End Sub

    ' A fee of 12,50 typed at registration is shown again as 12,50, in its box and in the total,
    ' when the shooter is opened.
    <Fact>
    Public Sub Entry_fee_with_cents_is_shown_again_unchanged()
        Avvio(
            Sub(principale)
                SetupRegistrationTests.NuovaGara("CENTESIMI", 0, 50)
                Dim form As New Multi_Pull.F_G_Tiratori_Fitasc()
                form.Show()
                Application.DoEvents()
                Chiamo(form, "pulisci_nuova_iscrizione")
                form.TextBox1.Text = "BIANCHI"
                form.TextBox2.Text = "Luca"
                form.TextBox4.Text = "BIA1"
                ' The fee is typed with a comma for its cents, as a user would, while the tests
                ' run under the C locale.
                form.C_Mask1.MaskedTextBox1.Text = "12,50"
                Chiamo(form, "Button6_Click", form.Button6, EventArgs.Empty)
                DoppioClic(form.DataGridView1, 0)
                ' Both values are read after the double-click reloads the shooter, so they show
                ' what was stored and not what was typed.
                Dim quota As String = form.C_Mask1.MaskedTextBox1.Text
                Dim totale As String = form.Label13.Text
                form.Close()
                Assert.Equal("12,50", quota)
                Assert.Equal("12,50", totale)
            End Sub)
    End Sub

    ' A spend of 12,50 at a unit prints as -12,50 on the cash report by device of its day.
    <Fact>
    Public Sub Chip_cash_report_by_device_shows_the_spend()
        Avvio(
            Sub(principale)
                ' The chip database must be open before the test row is written to it.
                Assert.Equal(1, M.chip_DB_ok)
                Dim giorno As New DateTime(2021, 2, 12, 10, 0, 0)
                ' Code 990012 is deleted first, so a row left by a failed run cannot make a second
                ' line. Amounts are stored as comma strings, and both statements run in one
                ' command.
                ChipTests.EseguiChip("DELETE FROM chip_tab_report WHERE codice=990012; " &
                                     "INSERT INTO chip_tab_report (codice, data, device, saldo, importo, importo_cassa, codice_operazione, disciplina) VALUES (990012, @p0, 'AG5W-12', '7,50', '-12,50', '-12,50', 2, 1)", giorno)
                Dim rapporto As String() = Nothing
                ' Two forms come in turn: the date-range dialog, with both ends set to the row's
                ' day and confirmed, then the viewer whose text is kept.
                Risposta = Function(f)
                               If TypeOf f Is Multi_Pull.Chip_da_a Then
                                   Controllo(Of DateTimePicker)(f, "DateTimePicker1").Value = giorno
                                   Controllo(Of DateTimePicker)(f, "DateTimePicker2").Value = giorno
                                   Controllo(Of Button)(f, "Button1").PerformClick()
                                   Return True
                               End If
                               If TypeOf f IsNot Multi_Pull.ReportViewer Then Return False
                               rapporto = ResultsRankingTests.Righe(DirectCast(f, Multi_Pull.ReportViewer).Viewer1.Document)
                               Return True
                           End Function
                Dim report As New Multi_Pull.Chip_Reports()
                Try
                    report.Show()
                    Application.DoEvents()
                    report.RapportoDelGiornoToolStripMenuItem.PerformClick()
                Finally
                    ' The row is removed in Finally, so it is gone even when the report fails.
                    report.Close()
                    ChipTests.EseguiChip("DELETE FROM chip_tab_report WHERE codice=990012")
                End Try
                Assert.NotNull(rapporto)
                Assert.Contains("AG5W-12", rapporto)
                Assert.Contains("-12,50", rapporto)
                ' -125,00 is ten times the spend; the check makes sure the comma is not lost on
                ' the way to the print.
                Assert.DoesNotContain("-125,00", rapporto)
            End Sub)
    End Sub

End Class
