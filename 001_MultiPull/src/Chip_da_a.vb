''' <summary>
''' Period for the cash report of Chip_Reports (RapportoDelGiorno): on closing, the start and end
''' days go back in appo and appo1 as year;month;day, the form Chip_Reports.cavo_date splits.
''' </summary>
Public Class Chip_da_a

    Private Sub Chip_da_a_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.chip_rapporto_da_a
        Me.Icon = My.Resources.cerchi_new

        Label25.Text = Resources.Master.Resources.stringhe.Generic_da
        Label26.Text = Resources.Master.Resources.stringhe.Generic_a
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Conferma

        DateTimePicker1.Format = DateTimePickerFormat.Custom
        DateTimePicker1.CustomFormat = "ddd dd  MMM yyyy"
        DateTimePicker2.Format = DateTimePickerFormat.Custom
        DateTimePicker2.CustomFormat = "ddd dd  MMM yyyy"

        Dim ora As DateTime = DateTime.Now
        DateTimePicker1.Value = ora
        DateTimePicker2.Value = ora
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Chip_da_a_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        appo = DateTimePicker1.Value.Year & ";" & DateTimePicker1.Value.Month & ";" & DateTimePicker1.Value.Day
        appo1 = DateTimePicker2.Value.Year & ";" & DateTimePicker2.Value.Month & ";" & DateTimePicker2.Value.Day
        Me.Dispose()
    End Sub

End Class
