''' <summary>
''' Sets up to twelve start times and twelve on/off flags for one battery on one day of the selected
''' competition, and saves them to tab_gare_online when the form closes. The constructor stores the
''' start time, battery and day, and the Load handler builds each time list from that start time in
''' 5-minute steps. Load then overwrites the time fields and flags with any row already saved for
''' that competition, battery and day. Each time field is normalised when it loses focus, and two
''' labels invert one half of the flags each. On closing, the times are turned into minutes past
''' midnight and written back: the existing row is updated, or a new row is inserted if none exists.
''' </summary>
Public Class F_G_ODT_Fitasc_starttime

    ''' <summary>
    ''' Battery and day are used only as keys in the SELECT, UPDATE and INSERT on tab_gare_online,
    ''' together with the global vg_gara_sel.
    ''' </summary>
    Private _batteria As Integer
    ''' <summary>
    ''' Expected in "H:MM" form with numeric parts. Load and FormClosing split it on ":" and read
    ''' element 1, so a value without a colon or with non-numeric parts fails there. It is also the
    ''' first list entry and the fallback for any input aggrega_orario rejects.
    ''' </summary>
    Private _orario_start As String
    Private _giorno As Integer

    ''' <summary>
    ''' InitializeComponent runs first so the designer controls exist. The stored values are read
    ''' later by the Load handler, not here.
    ''' </summary>
    Public Sub New(orario_start As String, batteria As Integer, giorno As Integer)
        InitializeComponent()
        _batteria = batteria
        _orario_start = orario_start
        _giorno = giorno
    End Sub

    Private Sub F_G_ODT_Fitasc_starttime_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Campi

        ' Label1 and Label15 share one caption, and Label16 and Label17 share another. Label16 and
        ' Label17 also act as toggle buttons for the two halves of the check boxes (see their
        ' Click handlers).
        Label1.Text = Resources.Master.Resources.stringhe.F_G_Eval_load8
        Label15.Text = Resources.Master.Resources.stringhe.F_G_Eval_load8
        Label16.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg20 & ":"
        Label17.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg20 & ":"

        Me.Icon = My.Resources.cerchi_new

        ' The start time is added to every list before the generated steps, so index 0 in each
        ' list is always the start itself.
        DomainUpDown1.Items.Add(_orario_start)
        DomainUpDown2.Items.Add(_orario_start)
        DomainUpDown3.Items.Add(_orario_start)
        DomainUpDown4.Items.Add(_orario_start)
        DomainUpDown5.Items.Add(_orario_start)
        DomainUpDown6.Items.Add(_orario_start)
        DomainUpDown7.Items.Add(_orario_start)
        DomainUpDown8.Items.Add(_orario_start)
        DomainUpDown9.Items.Add(_orario_start)
        DomainUpDown10.Items.Add(_orario_start)
        DomainUpDown11.Items.Add(_orario_start)
        DomainUpDown12.Items.Add(_orario_start)

        ' Element 0 is the hour and element 1 the minute. Both are turned into integers by
        ' implicit conversion inside the loop.
        Dim vettore() As String = Split(_orario_start, ":")

        ' Up to sixty steps of 5 minutes follow the start, so the list spans at most five hours and
        ' stops before midnight. For a start of
        ' "8:30" the entries after the start run from 8:35 to 13:30.
        For i As Integer = 1 To 60
            ' Hour and minute are re-read from the start string on every pass, so each step is an
            ' offset from the start rather than from the previous entry.
            Dim time_hour As Integer = vettore(0)
            Dim time_minute As Integer = vettore(1)
            time_minute = time_minute + (i * 5)
            ' Carries whole hours out of the minute count. For "8:30" with i = 19: 30 + 95 = 125
            ' minutes, which becomes hour 10, minute 5, giving "10:05".
            Do While time_minute >= 60
                time_minute = time_minute - 60
                time_hour = time_hour + 1
            Loop
            ' Because the offset grows on every pass, once one entry reaches hour 24 every later
            ' one would too, so the loop ends there.
            If time_hour >= 24 Then Exit For

            Dim time As String
            ' Only the minute gets a leading zero. The hour is written as it stands, so 9:05
            ' appears as "9:05", not "09:05".
            If time_minute < 10 Then
                time = time_hour & ":" & "0" & time_minute
            Else
                time = time_hour & ":" & time_minute
            End If

            DomainUpDown1.Items.Add(time)
            DomainUpDown2.Items.Add(time)
            DomainUpDown3.Items.Add(time)
            DomainUpDown4.Items.Add(time)
            DomainUpDown5.Items.Add(time)
            DomainUpDown6.Items.Add(time)
            DomainUpDown7.Items.Add(time)
            DomainUpDown8.Items.Add(time)
            DomainUpDown9.Items.Add(time)
            DomainUpDown10.Items.Add(time)
            DomainUpDown11.Items.Add(time)
            DomainUpDown12.Items.Add(time)
        Next

        ' Selects the start time in every list as the default before any saved values are applied.
        DomainUpDown1.SelectedIndex = 0
        DomainUpDown2.SelectedIndex = 0
        DomainUpDown3.SelectedIndex = 0
        DomainUpDown4.SelectedIndex = 0
        DomainUpDown5.SelectedIndex = 0
        DomainUpDown6.SelectedIndex = 0
        DomainUpDown7.SelectedIndex = 0
        DomainUpDown8.SelectedIndex = 0
        DomainUpDown9.SelectedIndex = 0
        DomainUpDown10.SelectedIndex = 0
        DomainUpDown11.SelectedIndex = 0
        DomainUpDown12.SelectedIndex = 0

        ' Flags start unchecked, so a missing row or a DBNull column leaves them off.
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox11.Checked = False
        CheckBox12.Checked = False

        ' Loads any row already saved for this competition, battery and day. The same query is
        ' repeated in FormClosing to choose between UPDATE and INSERT.
        Dim tabella_start As DataTable = GetTable("SELECT * FROM tab_gare_online WHERE gara=" & vg_gara_sel & " AND batteria=" & _batteria & "AND giorno=" & _giorno)
        ' Only the first row returned is read.
        If tabella_start.Rows.Count > 0 Then 'presenti gia dei dati

            ' A DBNull column keeps the default start-time selection. Otherwise the stored integer
            ' is formatted by GestioneClassifiche.calcolo_time and shown as the field's text.
            ' FormClosing stores these columns as minutes past midnight.
            If Not IsDBNull(tabella_start.Rows(0).Item("start_1")) Then
                Dim campo1 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_1")))
                DomainUpDown1.Text = campo1
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_2")) Then
                Dim campo2 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_2")))
                DomainUpDown2.Text = campo2
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_3")) Then
                Dim campo3 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_3")))
                DomainUpDown3.Text = campo3
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_4")) Then
                Dim campo4 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_4")))
                DomainUpDown4.Text = campo4
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_5")) Then
                Dim campo5 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_5")))
                DomainUpDown5.Text = campo5
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_6")) Then
                Dim campo6 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_6")))
                DomainUpDown6.Text = campo6
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_7")) Then
                Dim campo7 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_7")))
                DomainUpDown7.Text = campo7
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_8")) Then
                Dim campo8 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_8")))
                DomainUpDown8.Text = campo8
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_9")) Then
                Dim campo9 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_9")))
                DomainUpDown9.Text = campo9
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_10")) Then
                Dim campo10 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_10")))
                DomainUpDown10.Text = campo10
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_11")) Then
                Dim campo11 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_11")))
                DomainUpDown11.Text = campo11
            End If
            If Not IsDBNull(tabella_start.Rows(0).Item("start_12")) Then
                Dim campo12 As String = GestioneClassifiche.calcolo_time(CInt(tabella_start.Rows(0).Item("start_12")))
                DomainUpDown12.Text = campo12
            End If

            ' Any non-zero stored value checks the box and 0 unchecks it. FormClosing writes only
            ' 0 or 1.
            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta1")) Then
                If tabella_start.Rows(0).Item("online_compatta1") = 0 Then
                    CheckBox1.Checked = False
                Else
                    CheckBox1.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta2")) Then
                If tabella_start.Rows(0).Item("online_compatta2") = 0 Then
                    CheckBox2.Checked = False
                Else
                    CheckBox2.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta3")) Then
                If tabella_start.Rows(0).Item("online_compatta3") = 0 Then
                    CheckBox3.Checked = False
                Else
                    CheckBox3.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta4")) Then
                If tabella_start.Rows(0).Item("online_compatta4") = 0 Then
                    CheckBox4.Checked = False
                Else
                    CheckBox4.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta5")) Then
                If tabella_start.Rows(0).Item("online_compatta5") = 0 Then
                    CheckBox5.Checked = False
                Else
                    CheckBox5.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta6")) Then
                If tabella_start.Rows(0).Item("online_compatta6") = 0 Then
                    CheckBox6.Checked = False
                Else
                    CheckBox6.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta7")) Then
                If tabella_start.Rows(0).Item("online_compatta7") = 0 Then
                    CheckBox7.Checked = False
                Else
                    CheckBox7.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta8")) Then
                If tabella_start.Rows(0).Item("online_compatta8") = 0 Then
                    CheckBox8.Checked = False
                Else
                    CheckBox8.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta9")) Then
                If tabella_start.Rows(0).Item("online_compatta9") = 0 Then
                    CheckBox9.Checked = False
                Else
                    CheckBox9.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta10")) Then
                If tabella_start.Rows(0).Item("online_compatta10") = 0 Then
                    CheckBox10.Checked = False
                Else
                    CheckBox10.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta11")) Then
                If tabella_start.Rows(0).Item("online_compatta11") = 0 Then
                    CheckBox11.Checked = False
                Else
                    CheckBox11.Checked = True
                End If
            End If

            If Not IsDBNull(tabella_start.Rows(0).Item("online_compatta12")) Then
                If tabella_start.Rows(0).Item("online_compatta12") = 0 Then
                    CheckBox12.Checked = False
                Else
                    CheckBox12.Checked = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Every time field has a Leave handler like this one. Typed text is replaced by the normalised
    ''' result of aggiusto_orario before FormClosing reads it.
    ''' </summary>
    Private Sub DomainUpDown1_Leave(sender As Object, e As EventArgs) Handles DomainUpDown1.Leave
        DomainUpDown1.Text = aggiusto_orario(DomainUpDown1.Text)
    End Sub

    ''' <summary>
    ''' Normalises typed text to "hour:minute". The hour must be a number from 1 to 23; otherwise
    ''' the whole input is replaced by the start time. Examples: "9" gives "9:00", "9:75" gives
    ''' "9:00", "08:30" stays "08:30", "0:15" and "25:10" give the start time, and "930" gives the
    ''' start time because Val reads 930. Hour and minute are cut to their first two characters.
    ''' </summary>
    Private Function aggiusto_orario(ora_scritta As String)
        Dim ora_esatta As String = _orario_start
        Dim vettore() As String = Split(ora_scritta, ":")
        ' VB's And evaluates every operand. This is harmless here because Val returns 0 for text
        ' that is not numeric instead of failing.
        If vettore(0) <> "" And IsNumeric(Mid(vettore(0), 1, 2)) And Val(vettore(0)) > 0 And Val(vettore(0)) < 24 Then
            If vettore.Length >= 2 Then
                Dim minuto As String = "00"
                ' A minute outside 0 to 59, or one that is not numeric, keeps the "00" default. A
                ' single digit such as "9:7" passes through unpadded as "9:7".
                If vettore(1) <> "" And IsNumeric(Mid(vettore(1), 1, 2)) And Val(vettore(1)) >= 0 And Val(vettore(1)) < 60 Then minuto = Mid(vettore(1), 1, 2)
                ora_esatta = Mid(vettore(0), 1, 2) & ":" & minuto
            Else
                ' With no colon, the whole text is the hour, so the minute is set to zero.
                ora_esatta = Mid(vettore(0), 1, 2) & ":00"
            End If
        End If
        aggiusto_orario = ora_esatta
        Exit Function
    End Function

    Private Sub DomainUpDown2_Leave(sender As Object, e As EventArgs) Handles DomainUpDown2.Leave
        DomainUpDown2.Text = aggiusto_orario(DomainUpDown2.Text)
    End Sub

    Private Sub DomainUpDown3_Leave(sender As Object, e As EventArgs) Handles DomainUpDown3.Leave
        DomainUpDown3.Text = aggiusto_orario(DomainUpDown3.Text)
    End Sub

    Private Sub DomainUpDown4_Leave(sender As Object, e As EventArgs) Handles DomainUpDown4.Leave
        DomainUpDown4.Text = aggiusto_orario(DomainUpDown4.Text)
    End Sub

    Private Sub DomainUpDown5_Leave(sender As Object, e As EventArgs) Handles DomainUpDown5.Leave
        DomainUpDown5.Text = aggiusto_orario(DomainUpDown5.Text)
    End Sub

    Private Sub DomainUpDown6_Leave(sender As Object, e As EventArgs) Handles DomainUpDown6.Leave
        DomainUpDown6.Text = aggiusto_orario(DomainUpDown6.Text)
    End Sub

    Private Sub DomainUpDown7_Leave(sender As Object, e As EventArgs) Handles DomainUpDown7.Leave
        DomainUpDown7.Text = aggiusto_orario(DomainUpDown7.Text)
    End Sub

    Private Sub DomainUpDown8_Leave(sender As Object, e As EventArgs) Handles DomainUpDown8.Leave
        DomainUpDown8.Text = aggiusto_orario(DomainUpDown8.Text)
    End Sub

    Private Sub DomainUpDown9_Leave(sender As Object, e As EventArgs) Handles DomainUpDown9.Leave
        DomainUpDown9.Text = aggiusto_orario(DomainUpDown9.Text)
    End Sub

    Private Sub DomainUpDown10_Leave(sender As Object, e As EventArgs) Handles DomainUpDown10.Leave
        DomainUpDown10.Text = aggiusto_orario(DomainUpDown10.Text)
    End Sub

    Private Sub DomainUpDown11_Leave(sender As Object, e As EventArgs) Handles DomainUpDown11.Leave
        DomainUpDown11.Text = aggiusto_orario(DomainUpDown11.Text)
    End Sub

    Private Sub DomainUpDown12_Leave(sender As Object, e As EventArgs) Handles DomainUpDown12.Leave
        DomainUpDown12.Text = aggiusto_orario(DomainUpDown12.Text)
    End Sub

    ''' <summary>
    ''' Inverts each of check boxes 1 to 6 separately, not as a group. A mix such as three checked
    ''' and three unchecked becomes the opposite mix, not all on or all off.
    ''' </summary>
    Private Sub Label16_Click(sender As Object, e As EventArgs) Handles Label16.Click
        If Not CheckBox1.Checked Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        If Not CheckBox2.Checked Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        If Not CheckBox3.Checked Then
            CheckBox3.Checked = True
        Else
            CheckBox3.Checked = False
        End If
        If Not CheckBox4.Checked Then
            CheckBox4.Checked = True
        Else
            CheckBox4.Checked = False
        End If
        If Not CheckBox5.Checked Then
            CheckBox5.Checked = True
        Else
            CheckBox5.Checked = False
        End If
        If Not CheckBox6.Checked Then
            CheckBox6.Checked = True
        Else
            CheckBox6.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Same separate inversion as Label16_Click, applied to check boxes 7 to 12.
    ''' </summary>
    Private Sub Label17_Click(sender As Object, e As EventArgs) Handles Label17.Click
        If Not CheckBox7.Checked Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If
        If Not CheckBox8.Checked Then
            CheckBox8.Checked = True
        Else
            CheckBox8.Checked = False
        End If
        If Not CheckBox9.Checked Then
            CheckBox9.Checked = True
        Else
            CheckBox9.Checked = False
        End If
        If Not CheckBox10.Checked Then
            CheckBox10.Checked = True
        Else
            CheckBox10.Checked = False
        End If
        If Not CheckBox11.Checked Then
            CheckBox11.Checked = True
        Else
            CheckBox11.Checked = False
        End If
        If Not CheckBox12.Checked Then
            CheckBox12.Checked = True
        Else
            CheckBox12.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Persists the form's state every time it closes, with no confirmation step. The database
    ''' write happens before the form is disposed.
    ''' </summary>
    Private Sub F_G_ODT_Fitasc_starttime_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Each flag is stored as 1 for checked and 0 for unchecked, matching the non-zero test
        ' used in Load.
        Dim campo_compatta1 As Integer = 0
        Dim campo_compatta2 As Integer = 0
        Dim campo_compatta3 As Integer = 0
        Dim campo_compatta4 As Integer = 0
        Dim campo_compatta5 As Integer = 0
        Dim campo_compatta6 As Integer = 0
        Dim campo_compatta7 As Integer = 0
        Dim campo_compatta8 As Integer = 0
        Dim campo_compatta9 As Integer = 0
        Dim campo_compatta10 As Integer = 0
        Dim campo_compatta11 As Integer = 0
        Dim campo_compatta12 As Integer = 0


        If CheckBox1.Checked Then campo_compatta1 = 1
        If CheckBox2.Checked Then campo_compatta2 = 1
        If CheckBox3.Checked Then campo_compatta3 = 1
        If CheckBox4.Checked Then campo_compatta4 = 1
        If CheckBox5.Checked Then campo_compatta5 = 1
        If CheckBox6.Checked Then campo_compatta6 = 1
        If CheckBox7.Checked Then campo_compatta7 = 1
        If CheckBox8.Checked Then campo_compatta8 = 1
        If CheckBox9.Checked Then campo_compatta9 = 1
        If CheckBox10.Checked Then campo_compatta10 = 1
        If CheckBox11.Checked Then campo_compatta11 = 1
        If CheckBox12.Checked Then campo_compatta12 = 1


        ' Every field first defaults to the start time in minutes past midnight. For "8:30" that
        ' is 8 × 60 + 30 = 510. The default is used when a field's text does not split into
        ' exactly two parts.
        Dim vettore() As String = Split(_orario_start, ":")
        Dim campo1 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo2 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo3 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo4 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo5 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo6 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo7 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo8 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo9 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo10 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo11 As Integer = vettore(0) * 60 + vettore(1)
        Dim campo12 As Integer = vettore(0) * 60 + vettore(1)

        'R1
        Dim vettore1() As String = Split(DomainUpDown1.Text, ":")
        ' The two parts are converted implicitly and combined into minutes: "9:05" gives 9 × 60 +
        ' 5 = 545. Because of the Leave normalisation the text normally has one colon, but text
        ' with two colons splits into three parts and falls back to the default.
        If vettore1.Length = 2 Then campo1 = vettore1(0) * 60 + vettore1(1)

        Dim vettore2() As String = Split(DomainUpDown2.Text, ":")
        If vettore2.Length = 2 Then campo2 = vettore2(0) * 60 + vettore2(1)

        Dim vettore3() As String = Split(DomainUpDown3.Text, ":")
        If vettore3.Length = 2 Then campo3 = vettore3(0) * 60 + vettore3(1)

        'R2
        Dim vettore4() As String = Split(DomainUpDown4.Text, ":")
        If vettore4.Length = 2 Then campo4 = vettore4(0) * 60 + vettore4(1)

        Dim vettore5() As String = Split(DomainUpDown5.Text, ":")
        If vettore5.Length = 2 Then campo5 = vettore5(0) * 60 + vettore5(1)

        Dim vettore6() As String = Split(DomainUpDown6.Text, ":")
        If vettore6.Length = 2 Then campo6 = vettore6(0) * 60 + vettore6(1)

        'R3
        Dim vettore7() As String = Split(DomainUpDown7.Text, ":")
        If vettore7.Length = 2 Then campo7 = vettore7(0) * 60 + vettore7(1)

        Dim vettore8() As String = Split(DomainUpDown8.Text, ":")
        If vettore8.Length = 2 Then campo8 = vettore8(0) * 60 + vettore8(1)

        Dim vettore9() As String = Split(DomainUpDown9.Text, ":")
        If vettore9.Length = 2 Then campo9 = vettore9(0) * 60 + vettore9(1)

        'R4
        Dim vettore10() As String = Split(DomainUpDown10.Text, ":")
        If vettore10.Length = 2 Then campo10 = vettore10(0) * 60 + vettore10(1)

        Dim vettore11() As String = Split(DomainUpDown11.Text, ":")
        If vettore11.Length = 2 Then campo11 = vettore11(0) * 60 + vettore11(1)

        Dim vettore12() As String = Split(DomainUpDown12.Text, ":")
        If vettore12.Length = 2 Then campo12 = vettore12(0) * 60 + vettore12(1)


        '**************QUI SCRIVO START
        Dim parametri_start As New parametri_operate_db
        Dim parametri_insert As New parametri_operate_db

        ' Queries the row again at closing time. If a row exists it is updated in place; otherwise
        ' a new row is inserted with the same key values.
        Dim tabella_start As DataTable = GetTable("SELECT * FROM tab_gare_online WHERE gara=" & vg_gara_sel & " AND batteria=" & _batteria & "AND giorno=" & _giorno)
        If tabella_start.Rows.Count > 0 Then 'presenti gia dei dati
            ' Overwrites all twelve start columns and all twelve flag columns in one statement, so
            ' every field is always saved, including those left at the start time.
            parametri_start.query_operate = "UPDATE tab_gare_online SET start_1 = " & campo1 & ", start_2=" & campo2 & ", start_3=" & campo3 & ", start_4=" & campo4 & ", start_5=" & campo5 & ", start_6=" & campo6 & ", start_7=" & campo7 & ", start_8=" & campo8 & ", start_9=" & campo9 & ", start_10=" & campo10 & ", start_11=" & campo11 & ", start_12=" & campo12 & ", online_compatta1=" & campo_compatta1 & ", online_compatta2=" & campo_compatta2 & ", online_compatta3=" & campo_compatta3 & ", online_compatta4=" & campo_compatta4 & ", online_compatta5=" & campo_compatta5 & ", online_compatta6=" & campo_compatta6 & ", online_compatta7=" & campo_compatta7 & ", online_compatta8=" & campo_compatta8 & ", online_compatta9=" & campo_compatta9 & ", online_compatta10=" & campo_compatta10 & ", online_compatta11=" & campo_compatta11 & ", online_compatta12=" & campo_compatta12 & " WHERE gara=" & vg_gara_sel & " AND batteria=" & _batteria & "AND giorno=" & _giorno

            operate_db_multi(parametri_start)
        Else
            ' Besides the twelve times, twelve flags and the three keys, the insert also sets the
            ' online_compatta column to 0. The UPDATE branch leaves that column unchanged.
            parametri_insert.query_operate = "INSERT tab_gare_online (start_1, start_2, start_3, start_4, start_5, start_6, start_7, start_8, start_9, start_10, start_11, start_12, online_compatta1, online_compatta2, online_compatta3, online_compatta4, online_compatta5, online_compatta6, online_compatta7, online_compatta8, online_compatta9, online_compatta10, online_compatta11, online_compatta12, gara, batteria, online_compatta, giorno) values (" & campo1 & ", " & campo2 & ", " & campo3 & ", " & campo4 & ", " & campo5 & ", " & campo6 & ", " & campo7 & ", " & campo8 & ", " & campo9 & ", " & campo10 & ", " & campo11 & ", " & campo12 & ", " & campo_compatta1 & ", " & campo_compatta2 & ", " & campo_compatta3 & ", " & campo_compatta4 & ", " & campo_compatta5 & ", " & campo_compatta6 & ", " & campo_compatta7 & ", " & campo_compatta8 & ", " & campo_compatta9 & ", " & campo_compatta10 & ", " & campo_compatta11 & ", " & campo_compatta12 & ", " & vg_gara_sel & ", " & _batteria & ", " & 0 & "," & _giorno & ")"
            operate_db_multi(parametri_insert)
        End If

        ' Releases the form directly from inside its own closing handler, after the database write
        ' has been issued.
        MyBase.Dispose()
    End Sub

End Class
