''' <summary>
''' Lets the user choose which of a given number of series are used, and in what order, reading and
''' writing the choice through the shared string appo1_appo1. Load turns the saved value into two
''' parallel semicolon lists held in fields. serie_per_label gives the series number shown on each
''' row. serie_usate_sino holds, at the same position, that number when the row is ticked or 0 when
''' it is not. Every checkbox click and every move-up button edits those two lists and then calls
''' aggiorno_con_2_stringhe, which rebuilds the visible rows from them alone; on closing, the ticked
''' series are written back in display order and the form is disposed.
''' </summary>
Public Class F_G_Gare_Class_Ind_serie
    ''' <summary>
    ''' Caption shown in Label1; set once by the constructor.
    ''' </summary>
    Private _indice_aggiuntivo_nomeclass As String = ""
    ''' <summary>
    ''' Number of series the dialog offers. Only rows for the first 12 positions have a checkbox, so
    ''' entries beyond the twelfth are never shown.
    ''' </summary>
    Private _indice_aggiuntivo_n_serie As Integer = 0

    ''' <summary>
    ''' Per-row tick state, parallel to serie_per_label: entry k holds the series number of row k
    ''' when it is ticked, or 0 when it is not. For example, "4;0;2;0" means rows 0 and 2 are
    ''' ticked.
    ''' </summary>
    Dim serie_usate_sino As String = ""
    ''' <summary>
    ''' Series numbers in display order, one per row, for example "4;3;2;1". Its entry count decides
    ''' how many entries aggiorno_check writes back into the tick list.
    ''' </summary>
    Dim serie_per_label As String = ""

    ''' <summary>
    ''' Stores the caption and the series count. Load and the refresh read both, so they must be set
    ''' here before the form is shown.
    ''' </summary>
    Public Sub New(ByVal Indice_Aggiuntivo_nomeclass As String, ByVal Indice_Aggiuntivo_n_serie As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        _indice_aggiuntivo_nomeclass = Indice_Aggiuntivo_nomeclass
        _indice_aggiuntivo_n_serie = Indice_Aggiuntivo_n_serie
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub F_G_Gare_Class_Ind_serie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = Resources.Master.Resources.stringhe.Generic_Serie
        Me.Icon = My.Resources.cerchi_new

        Label1.Text = _indice_aggiuntivo_nomeclass

        ' The saved value is split here only to count its parts; the strings themselves are copied
        ' whole below.
        Dim parti_risultato() As String = Split(appo1_appo1, ";")

        ' "1000" means no saved choice, so every series is ticked and listed from highest to
        ' lowest. With 4 series both lists become "4;3;2;1". An empty choice (nothing ticked)
        ' lists them the same way with every tick cleared, "0;0;0;0".
        If parti_risultato.Length = 0 Or appo1_appo1 = "" Or appo1_appo1 = "1000" Then
            ' Builds the series numbers from the count down to 1, with a separator after each one
            ' except the last.
            For i As Integer = _indice_aggiuntivo_n_serie To 1 Step -1
                serie_usate_sino &= i
                If i > 1 Then
                    serie_usate_sino += ";"
                End If
            Next
            serie_per_label = serie_usate_sino
            If appo1_appo1 = "" Then serie_usate_sino = System.Text.RegularExpressions.Regex.Replace(serie_per_label, "\d+", "0")
        Else
            ' A saved value lists only the ticked series, in the order the user left them (see
            ' FormClosing). It therefore serves at once as the tick list and as the start of the
            ' label list.
            serie_usate_sino = appo1_appo1

            serie_per_label = appo1_appo1
            ' Series missing from the saved value are appended: each gets a 0 tick, and its number
            ' is added to the labels in descending order. Example with 4 series and saved "2;4":
            ' ticks become "2;4;0;0" and labels "2;4;3;1".
            If parti_risultato.Length < _indice_aggiuntivo_n_serie Then
                Dim x As Integer = _indice_aggiuntivo_n_serie - parti_risultato.Length

                For i As Integer = 1 To x
                    serie_usate_sino += ";0"
                Next

                ' The outer loop repeats the scan x times. The first pass already appends every
                ' missing number, so later passes find all of them present and add nothing.
                For i As Integer = 1 To x
                    For y As Integer = _indice_aggiuntivo_n_serie To 1 Step -1
                        Dim trovato As Integer = 0
                        ' The label list is split again for each y, so numbers appended earlier in
                        ' this pass count as present and are not added twice.
                        Dim parti_risultato2() As String = Split(serie_per_label, ";")
                        For c As Integer = 0 To parti_risultato2.Length - 1
                            ' Compares the Integer y with a string entry through implicit
                            ' conversion.
                            If y = parti_risultato2(c) Then
                                trovato = 1
                                Exit For
                            End If
                        Next

                        If trovato = 0 Then
                            serie_per_label = serie_per_label & ";" & y
                        End If
                    Next
                Next
            End If
        End If


        ' Draws the rows from the two lists just prepared.
        aggiorno_con_2_stringhe()
    End Sub


    ''' <summary>
    ''' Redraws the dialog only from serie_per_label and serie_usate_sino. Every control is hidden
    ''' first; then row k gets checkbox k+1, captioned with the series number at position k and
    ''' ticked when the tick entry there is above 0. Button k moves row k up. It is shown only when
    ''' row k is ticked and some earlier row is also ticked, so the first ticked row never gets one.
    ''' </summary>
    Private Sub aggiorno_con_2_stringhe()
        CheckBox1.Visible = False
        CheckBox2.Visible = False
        CheckBox3.Visible = False
        CheckBox4.Visible = False
        CheckBox5.Visible = False
        CheckBox6.Visible = False
        CheckBox7.Visible = False
        CheckBox8.Visible = False
        CheckBox9.Visible = False
        CheckBox10.Visible = False
        CheckBox11.Visible = False
        CheckBox12.Visible = False
        Button1.Visible = False
        Button2.Visible = False
        Button3.Visible = False
        Button4.Visible = False
        Button5.Visible = False
        Button6.Visible = False
        Button7.Visible = False
        Button8.Visible = False
        Button9.Visible = False
        Button10.Visible = False
        Button11.Visible = False

        Dim parti_risultato() As String = Split(serie_per_label, ";")
        Dim parti_risultato2() As String = Split(serie_usate_sino, ";")
        ' Becomes 1 once any row so far is ticked, and stays 1 across unticked rows in between.
        ' Example with ticks "3;0;1": row 0 sets it, row 1 leaves it unchanged, and row 2 then
        ' shows Button2.
        Dim freccia_si As Integer = 0

        ' Each block below repeats the same steps for the next row. The series count guards each
        ' block, so rows past it stay hidden.
        If _indice_aggiuntivo_n_serie >= 1 Then
            CheckBox1.Visible = True
            CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(0)

            ' A blank tick entry counts as unticked.
            If Not IsDBNull(parti_risultato2(0)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(0)) Then
                ' The string entry is compared as a number; any series number above 0 means the
                ' row is ticked.
                If parti_risultato2(0) > 0 Then
                    CheckBox1.Checked = True
                    freccia_si = 1
                Else
                    CheckBox1.Checked = False
                End If
            Else
                CheckBox1.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 2 Then
            CheckBox2.Visible = True
            CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(1)

            If Not IsDBNull(parti_risultato2(1)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(1)) Then
                If parti_risultato2(1) > 0 Then
                    CheckBox2.Checked = True
                    ' Button1 swaps rows 1 and 0 through shifto(1). It is offered only when a
                    ' ticked row lies somewhere above this one.
                    If freccia_si > 0 Then
                        Button1.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox2.Checked = False
                End If
            Else
                CheckBox2.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 3 Then
            CheckBox3.Visible = True
            CheckBox3.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(2)

            If Not IsDBNull(parti_risultato2(2)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(2)) Then
                If parti_risultato2(2) > 0 Then
                    CheckBox3.Checked = True
                    If freccia_si > 0 Then
                        Button2.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox3.Checked = False
                End If
            Else
                CheckBox3.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 4 Then
            CheckBox4.Visible = True
            CheckBox4.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(3)

            If Not IsDBNull(parti_risultato2(3)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(3)) Then
                If parti_risultato2(3) > 0 Then
                    CheckBox4.Checked = True
                    If freccia_si > 0 Then
                        Button3.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox4.Checked = False
                End If
            Else
                CheckBox4.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 5 Then
            CheckBox5.Visible = True
            CheckBox5.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(4)

            If Not IsDBNull(parti_risultato2(4)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(4)) Then
                If parti_risultato2(4) > 0 Then
                    CheckBox5.Checked = True
                    If freccia_si > 0 Then
                        Button4.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox5.Checked = False
                End If
            Else
                CheckBox5.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 6 Then
            CheckBox6.Visible = True
            CheckBox6.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(5)

            If Not IsDBNull(parti_risultato2(5)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(5)) Then
                If parti_risultato2(5) > 0 Then
                    CheckBox6.Checked = True
                    If freccia_si > 0 Then
                        Button5.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox6.Checked = False
                End If
            Else
                CheckBox6.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 7 Then
            CheckBox7.Visible = True
            CheckBox7.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(6)

            If Not IsDBNull(parti_risultato2(6)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(6)) Then
                If parti_risultato2(6) > 0 Then
                    CheckBox7.Checked = True
                    If freccia_si > 0 Then
                        Button6.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox7.Checked = False
                End If
            Else
                CheckBox7.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 8 Then
            CheckBox8.Visible = True
            CheckBox8.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(7)

            If Not IsDBNull(parti_risultato2(7)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(7)) Then
                If parti_risultato2(7) > 0 Then
                    CheckBox8.Checked = True
                    If freccia_si > 0 Then
                        Button7.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox8.Checked = False
                End If
            Else
                CheckBox8.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 9 Then
            CheckBox9.Visible = True
            CheckBox9.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(8)

            If Not IsDBNull(parti_risultato2(8)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(8)) Then
                If parti_risultato2(8) > 0 Then
                    CheckBox9.Checked = True
                    If freccia_si > 0 Then
                        Button8.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox9.Checked = False
                End If
            Else
                CheckBox9.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 10 Then
            CheckBox10.Visible = True
            CheckBox10.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(9)

            If Not IsDBNull(parti_risultato2(9)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(9)) Then
                If parti_risultato2(9) > 0 Then
                    CheckBox10.Checked = True
                    If freccia_si > 0 Then
                        Button9.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox10.Checked = False
                End If
            Else
                CheckBox10.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 11 Then
            CheckBox11.Visible = True
            CheckBox11.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(10)

            If Not IsDBNull(parti_risultato2(10)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(10)) Then
                If parti_risultato2(10) > 0 Then
                    CheckBox11.Checked = True
                    If freccia_si > 0 Then
                        Button10.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox11.Checked = False
                End If
            Else
                CheckBox11.Checked = False
            End If

        End If

        If _indice_aggiuntivo_n_serie >= 12 Then
            CheckBox12.Visible = True
            CheckBox12.Text = Resources.Master.Resources.stringhe.Generic_Serie & " " & parti_risultato(11)

            If Not IsDBNull(parti_risultato2(11)) AndAlso Not String.IsNullOrWhiteSpace(parti_risultato2(11)) Then
                If parti_risultato2(11) > 0 Then
                    CheckBox12.Checked = True
                    If freccia_si > 0 Then
                        Button11.Visible = True
                    End If
                    freccia_si = 1
                Else
                    CheckBox12.Checked = False
                End If
            Else
                CheckBox12.Checked = False
            End If
        End If


    End Sub
    ''' <summary>
    ''' Toggles the tick of row n_check, then rebuilds the tick list and redraws. An unticked row
    ''' (0) takes the series number shown at that position, and a ticked one goes back to 0.
    ''' Example: with labels "4;3;2;1" and ticks "0;0;0;0", aggiorno_check(1) gives "0;3;0;0".
    ''' </summary>
    Private Sub aggiorno_check(ByVal n_check As Integer)

        Dim parti_risultato() As String = Split(serie_per_label, ";")
        Dim parti_risultato2() As String = Split(serie_usate_sino, ";")

        If parti_risultato2(n_check) = 0 Then
            parti_risultato2(n_check) = parti_risultato(n_check)
        Else
            parti_risultato2(n_check) = 0
        End If
        ' The tick string is rebuilt over the label count, so both lists keep the same number of
        ' entries.
        serie_usate_sino = ""
        For y As Integer = 0 To parti_risultato.Length - 1 Step 1
            serie_usate_sino = serie_usate_sino & parti_risultato2(y)
            If y < parti_risultato.Length - 1 Then
                serie_usate_sino &= ";"
            End If
        Next

        ' The redraw sets every checkbox's Checked from the updated string, so the screen follows
        ' the stored state rather than the click alone.
        aggiorno_con_2_stringhe()
    End Sub
    ''' <summary>
    ''' Swaps entry n_button with the one above it, in both serie_per_label and serie_usate_sino, so
    ''' each tick stays with its row. n_button must be at least 1, and the buttons pass 1 to 11. A
    ''' value past the end of the list changes nothing except the refresh.
    ''' </summary>
    Private Sub shifto(ByVal n_button As Integer)
        Dim parti_risultato() As String = Split(serie_per_label, ";")
        Dim parti_risultato2() As String = Split(serie_usate_sino, ";")

        ' Example: with labels "4;3;2;1" and ticks "4;0;2;0", shifto(2) swaps positions 2 and 1.
        ' That gives labels "4;2;3;1" and ticks "4;2;0;0", and the refresh then shows Button1 for
        ' the new row 1.
        For y As Integer = 0 To parti_risultato.Length - 1 Step 1
            If n_button = y Then
                ' Label entries are converted to Integer for the swap and turned back into text
                ' when they are stored.
                Dim appotrans1 As Integer = parti_risultato(y)
                Dim appotrans1_a1 As Integer = parti_risultato(y - 1)

                parti_risultato(y) = appotrans1_a1
                parti_risultato(y - 1) = appotrans1

                Dim appotrans2 As String = parti_risultato2(y)
                parti_risultato2(y) = parti_risultato2(y - 1)
                parti_risultato2(y - 1) = appotrans2
                ' Join and the loop below both produce the same semicolon format with no trailing
                ' separator.
                serie_usate_sino = Join(parti_risultato2, ";")

                serie_per_label = ""
                For z As Integer = 0 To parti_risultato.Length - 1 Step 1
                    serie_per_label = serie_per_label & parti_risultato(z)
                    If z < parti_risultato.Length - 1 Then
                        serie_per_label &= ";"
                    End If
                Next
                ' Only one pair is swapped per call.
                Exit For
            End If
        Next
        aggiorno_con_2_stringhe()
    End Sub

    ''' <summary>
    ''' Each checkbox passes its zero-based row index: CheckBox1 is row 0 and CheckBox12 is row 11.
    ''' </summary>
    Private Sub CheckBox1_Click(sender As Object, e As EventArgs) Handles CheckBox1.Click
        aggiorno_check(0)
    End Sub

    Private Sub CheckBox2_Click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        aggiorno_check(1)
    End Sub

    Private Sub CheckBox3_Click(sender As Object, e As EventArgs) Handles CheckBox3.Click
        aggiorno_check(2)
    End Sub

    Private Sub CheckBox4_Click(sender As Object, e As EventArgs) Handles CheckBox4.Click
        aggiorno_check(3)
    End Sub

    Private Sub CheckBox5_Click(sender As Object, e As EventArgs) Handles CheckBox5.Click
        aggiorno_check(4)
    End Sub

    Private Sub CheckBox6_Click(sender As Object, e As EventArgs) Handles CheckBox6.Click
        aggiorno_check(5)
    End Sub

    Private Sub CheckBox7_Click(sender As Object, e As EventArgs) Handles CheckBox7.Click
        aggiorno_check(6)
    End Sub

    Private Sub CheckBox8_Click(sender As Object, e As EventArgs) Handles CheckBox8.Click
        aggiorno_check(7)
    End Sub

    Private Sub CheckBox9_Click(sender As Object, e As EventArgs) Handles CheckBox9.Click
        aggiorno_check(8)
    End Sub

    Private Sub CheckBox10_Click(sender As Object, e As EventArgs) Handles CheckBox10.Click
        aggiorno_check(9)
    End Sub

    Private Sub CheckBox11_Click(sender As Object, e As EventArgs) Handles CheckBox11.Click
        aggiorno_check(10)
    End Sub

    Private Sub CheckBox12_Click(sender As Object, e As EventArgs) Handles CheckBox12.Click
        aggiorno_check(11)
    End Sub

    ''' <summary>
    ''' Button k passes k, the row it moves up, so row 0 has no button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        shifto(1)
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        shifto(2)
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        shifto(3)
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        shifto(4)
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        shifto(5)
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        shifto(6)
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        shifto(7)
    End Sub
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        shifto(8)
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        shifto(9)
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        shifto(10)
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        shifto(11)
    End Sub

    ''' <summary>
    ''' Writes the choice back to appo1_appo1 as the ticked series only, in display order, joined by
    ''' semicolons. Unticked rows and their order are dropped, and Load later adds them back in
    ''' descending order. Example: ticks "4;2;0;0" give "4;2". With nothing ticked the result is the
    ''' empty string, which Load reads as all series listed with none ticked.
    ''' </summary>
    Private Sub F_G_Gare_Class_Ind_serie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        appo1_appo1 = ""

        Dim parti_risultato() As String = Split(serie_usate_sino, ";")

        For y As Integer = 0 To parti_risultato.Length - 1 Step 1
            If parti_risultato(y) > 0 Then
                appo1_appo1 &= parti_risultato(y) & ";"
            End If
        Next
        ' Removes the separator left after the last ticked entry; the length check skips this when
        ' nothing was ticked.
        If Len(appo1_appo1) > 0 AndAlso Mid(appo1_appo1, Len(appo1_appo1), 1) = ";" Then
            appo1_appo1 = Mid(appo1_appo1, 1, Len(appo1_appo1) - 1)
        End If
        ' Disposes the form once the value has been stored.
        MyBase.Dispose()
    End Sub
End Class
