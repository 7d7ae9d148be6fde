''' <summary>
''' Lets the user change one of two numeric chip-card passwords, chosen by the string passed to the
''' constructor: "Club_Password" works on column numero_chip and "Delete_Password" on del_chip of
''' chip_tab_setup. The KeyPress handlers collect typed digits into old_psw and new_psw, capped at
''' 8, while each textbox only ever shows asterisks. The Leave handlers clear a field holding fewer
''' than 8 characters. On save, the old password is checked against the stored column, a row is
''' created if the table is empty, and the new value is written. cancella_psw keeps the buffers and
''' the textboxes in step after every outcome.
''' </summary>
Public Class Chip_Setup_new_psw
    Private _tipo_password As String
    ''' <summary>
    ''' These hold the real digits, because the textboxes only ever receive '*' characters.
    ''' </summary>
    Private old_psw, new_psw As String

    Sub New(tipo_password As String)

        ' This call is required by the designer.
        InitializeComponent()
        _tipo_password = tipo_password
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub Chip_Setup_new_psw_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Chip Card Setup Password  -  " & _tipo_password

        Me.Icon = My.Resources.cerchi_new

        Label3.Text = Resources.Master.Resources.stringhe.Generic_Numero
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Numero

        Button8.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Label2.Text = Resources.Master.Resources.stringhe.chip_inserire_vecchia_psw
        Label4.Text = Resources.Master.Resources.stringhe.chip_inserire_nuova_psw

        Label5.Text = ""

        cancella_psw()

    End Sub
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Select Case _tipo_password
            Case "Club_Password"
                ' VB converts the string to a number for this comparison, so a new password such
                ' as "01234567" is rejected just like an empty one.
                If new_psw = "" OrElse Mid(new_psw, 1, 1) = 0 Then
                    MsgBox("Wrong Value for New Password")
                    cancella_psw()
                    Exit Sub
                End If

                Dim t As DataTable = apri_tab_chip("SELECT * FROM chip_tab_setup")

                ' The old password is checked only when a row exists, so on an empty table the
                ' first password is accepted whatever was typed as the old one.
                If t.Rows.Count > 0 Then
                    ' A NULL column counts as "", so it matches only an empty old_psw.
                    Dim valore As String = IIf(IsDBNull(t.Rows(0).Item("numero_chip")), "", t.Rows(0).Item("numero_chip"))
                    If old_psw <> valore Then
                        Label5.Text = Resources.Master.Resources.stringhe.chip_vecchia_errata
                        Label5.ForeColor = Color.Red
                        cancella_psw()
                        Exit Sub
                    End If
                End If

                ' The UPDATE has no WHERE clause and writes every row, so an empty row is inserted
                ' first to give it something to change.
                If t.Rows.Count = 0 Then update_delete_insert_db_chip("INSERT INTO chip_tab_setup () VALUES ()")
                update_delete_insert_db_chip("UPDATE chip_tab_setup SET numero_chip=" & new_psw)

                cancella_psw()
                Label5.Text = Resources.Master.Resources.stringhe.chip_club_nuova_ok
                Label5.ForeColor = Color.Blue

            Case "Delete_Password"
                If new_psw = "" OrElse Mid(new_psw, 1, 1) = 0 Then
                    MsgBox("Wrong Value for New Password")
                    cancella_psw()
                    Exit Sub
                End If
                Dim t As DataTable = apri_tab_chip("SELECT * FROM chip_tab_setup")
                If t.Rows.Count > 0 Then
                    Dim valore As String = IIf(IsDBNull(t.Rows(0).Item("del_chip")), "", t.Rows(0).Item("del_chip"))
                    If old_psw <> valore Then
                        Label5.Text = Resources.Master.Resources.stringhe.chip_vecchia_errata
                        Label5.ForeColor = Color.Red
                        cancella_psw()
                        Exit Sub
                    End If
                End If
                If t.Rows.Count = 0 Then update_delete_insert_db_chip("INSERT INTO chip_tab_setup () VALUES ()")
                update_delete_insert_db_chip("UPDATE chip_tab_setup SET del_chip=" & new_psw)
                cancella_psw()
                Label5.Text = Resources.Master.Resources.stringhe.chip_del_nuova_ok
                Label5.ForeColor = Color.Blue
        End Select

    End Sub
    Private Sub TextBox3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        Label5.Text = ""
        ' Enter moves focus to the next control, which fires TextBox3_Leave and its length check.
        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
            e.Handled = True
            Exit Sub
        End If

        Dim num As String = "0123456789"

        ' Non-digits are swapped for ChrW(3) and never reach old_psw, so only the digits 0-9 are
        ' stored.
        If Not num.Contains(e.KeyChar) Then
            e.KeyChar = ChrW(3)
        Else
            old_psw = old_psw & e.KeyChar
            ' The buffer is cut to its first 8 digits. For example, after 9 digits have been
            ' typed, old_psw keeps digits 1 to 8.
            old_psw = Mid(old_psw, 1, 8)
            e.KeyChar = "*"c
        End If


    End Sub
    Private Sub TextBox3_Leave(sender As Object, e As System.EventArgs) Handles TextBox3.Leave
        ' This counts the asterisks shown in the box, not old_psw, and a short entry empties both.
        If Len(TextBox3.Text) < 8 Then
            MsgBox(Resources.Master.Resources.stringhe.F_Setup_8caratteri)
            TextBox3.Text = ""
            old_psw = ""
        Else

        End If
    End Sub
    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        Label5.Text = ""

        If e.KeyChar = Chr(13) Then
            SendKeys.Send("{TAB}")
            e.Handled = True
            Exit Sub
        End If

        Dim num As String = "0123456789"

        ' This is the same digit filter and masking as TextBox3, but it builds new_psw.
        If Not num.Contains(e.KeyChar) Then
            e.KeyChar = ChrW(3)
        Else
            new_psw = new_psw & e.KeyChar
            new_psw = Mid(new_psw, 1, 8)
            e.KeyChar = "*"c
        End If

    End Sub
    Private Sub TextBox1_Leave(sender As Object, e As System.EventArgs) Handles TextBox1.Leave
        If Len(TextBox1.Text) < 8 Then
            MsgBox(Resources.Master.Resources.stringhe.F_Setup_8caratteri)
            TextBox1.Text = ""
            new_psw = ""
        Else

        End If
    End Sub
    ''' <summary>
    ''' Both buffers are cleared together with both boxes, so no digits survive from one attempt to
    ''' the next.
    ''' </summary>
    Private Sub cancella_psw()
        TextBox3.Text = ""
        TextBox1.Text = ""
        old_psw = ""
        new_psw = ""
    End Sub

    Private Sub Chip_Setup_new_psw_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form as soon as it starts to close.
        Me.Dispose()
    End Sub


End Class
