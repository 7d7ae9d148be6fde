' Settings form for a chip point-to-currency conversion rate and an expiry date, both stored in
' chip_tab_setup. Load reads the first row and uses "0,1" and a fixed fallback date when the
' fields are null or blank. Saving makes sure a row exists, then writes the rate and the date as
' two separate UPDATE statements.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports System.Math
Imports Resources.Master.Resources
Public Class Chip_chip_impostazioni

    Private Sub Chip_chip_impostazioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new

        DateTimePicker3.Format = DateTimePickerFormat.Custom
        DateTimePicker3.CustomFormat = "ddd dd  MMM yyyy"


        Label21.Text = stringhe.chip_scadenza
        Label1.Text = stringhe.chip_conversione
        Label2.Text = "1 " + stringhe.Generic_Punto + " = "
        Label3.Text = stringhe.Generic_Valuta

        Button3.Text = stringhe.Generic_Salva

        Dim tab As DataTable = apri_tab_chip("SELECT * FROM chip_tab_setup")

        ' With an empty table the text box and picker keep their designer values.
        If tab.Rows.Count > 0 Then
            If Not IsDBNull(tab.Rows(0)("conversione")) Then
                If Not String.IsNullOrWhiteSpace(tab.Rows(0)("conversione")) Then
                    TextBox1.Text = tab.Rows(0)("conversione")
                Else
                    TextBox1.Text = "0,1"
                End If
            Else
                TextBox1.Text = "0,1"
            End If

            If Not IsDBNull(tab.Rows(0)("scadenza")) Then
                DateTimePicker3.Value = tab.Rows(0)("scadenza")
            Else
                DateTimePicker3.Value = New Date(CInt("2030"), CInt("12"), CInt("31"))
            End If
        End If

    End Sub


    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress

        ' Enter moves focus to the next control and is not typed into the box.
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
            e.Handled = True
            Exit Sub
        End If

        Dim vTesto_Key As String
        If e.KeyChar = vbBack Then Exit Sub

        ' Only digits and the comma are accepted, which matches the comma-decimal default "0,1".
        vTesto_Key = "0123456789,"
        If vTesto_Key.Contains(e.KeyChar) = False Then
            ' A rejected key is replaced with the control character Chr(3) rather than being
            ' marked as handled.
            e.KeyChar = Chr(3)
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        appo = TextBox1.Text
        ' An empty row is inserted first because the UPDATE statements below change only rows that
        ' already exist.
        If apri_tab_chip("SELECT * FROM chip_tab_setup").Rows.Count = 0 Then update_delete_insert_db_chip("INSERT INTO chip_tab_setup () VALUES ()")
        ' There is no WHERE clause, so every row in chip_tab_setup gets the same rate.
        update_delete_insert_db_chip("UPDATE chip_tab_setup SET conversione='" & MySqlHelper.EscapeString(appo) & "'")

        Dim ya As String = DateTimePicker3.Value.Year
        Dim ma As String = DateTimePicker3.Value.Month
        Dim da As String = DateTimePicker3.Value.Day

        ' Month and day are padded with a zero to build a yyyyMMdd string, so year 2030, month 3,
        ' day 5 gives "20300305".
        If Len(ma) = 1 Then ma = "0" + ma
        If Len(da) = 1 Then da = "0" + da

        Dim data As String = ya & ma & da

        ' str_to_date turns that digit string back into a MySQL date for the scadenza column.
        update_delete_insert_db_chip("UPDATE chip_tab_setup SET scadenza=str_to_date('" & data & "', '%Y%m%d%H%i%s')  ")

    End Sub

    Private Sub Chip_chip_impostazioni_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
