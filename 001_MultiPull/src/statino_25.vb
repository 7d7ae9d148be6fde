''' <summary>
''' Lays out a report page: at report start it shows or hides lines, shapes and labels depending on
''' which nome_disciplina entry equals the shared value appo1, and each time Detail1 formats it
''' fills the page from the first row of dt_appoggio_report and a tab_gare query. For
''' nome_disciplina(1) it reads columns piattello1 to piattello80, joins their text into one string
''' spread over Label2 to Label26, and splits the results into up to eight series whose sizes move
''' divider lines across the row. ReportStart must run first because it hides Line8 to Line10, which
''' the detail handler shows again only for non-empty series. The shared counter contatore_statino
''' advances on each detail format, so successive calls test successive characters of the giudici
''' value.
''' </summary>
Public Class Statino_25
    Private Sub Statino_25_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        ' Hidden by default; Detail1_Format makes each one visible again only when series 5, 6 or
        ' 7 has a count above zero.
        Line8.Visible = False
        Line9.Visible = False
        Line10.Visible = False

        Select Case appo1
            Case nome_disciplina(5), nome_disciplina(10)
                Line6.Visible = True
                Line7.Visible = False
            ' Hides the second block of shapes and Label17 to Label26, so for this entry only the
            ' characters placed in Label2 to Label16 stay visible.
            Case nome_disciplina(6)
                Shape19.Visible = False
                Shape20.Visible = False
                Shape21.Visible = False
                Shape22.Visible = False
                Shape23.Visible = False
                Shape24.Visible = False
                Shape25.Visible = False
                Shape26.Visible = False
                Shape27.Visible = False
                Shape28.Visible = False
                Shape44.Visible = False
                Shape45.Visible = False
                Shape46.Visible = False
                Shape47.Visible = False
                Shape48.Visible = False
                Shape49.Visible = False
                Shape50.Visible = False
                Shape51.Visible = False
                Shape52.Visible = False
                Shape53.Visible = False
                Line4.Visible = False
                Line5.Visible = False

                Label17.Visible = False
                Label18.Visible = False
                Label19.Visible = False
                Label20.Visible = False
                Label21.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False
                Label25.Visible = False
                Label26.Visible = False

                Line6.Visible = False
                Line7.Visible = True

            Case Else
                Line6.Visible = False
                Line7.Visible = False
        End Select

    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' The series layout runs only for nome_disciplina(1) and only when the table holds a row,
        ' and only row 0 is ever read.
        If dt_appoggio_report.Rows.Count > 0 And appo1 = nome_disciplina(1) Then
            Dim i As Integer
            Dim c As String = ""
            ' Indexes 1 to 8 hold one count per series and index 0 is never used; classe is the
            ' current series, and stop_conta records that a gap has already advanced it.
            Dim conta(8) As Integer
            Dim classe As Integer = 1
            Dim stop_conta As Integer = 0
            For i = 1 To 8
                conta(i) = 0
            Next
            ' Trace for A, A, -, AB, -, null: the two A values give conta(1)=2, the first dash
            ' moves to series 2, where AB adds 2, and the second dash moves to series 3. The null
            ' that follows does not move again because stop_conta is still 1.
            For i = 1 To 80
                If Not IsDBNull(dt_appoggio_report.Rows(0)("piattello" & i)) Then
                    If dt_appoggio_report.Rows(0)("piattello" & i) <> "-" Then
                        c = c & dt_appoggio_report.Rows(0)("piattello" & i)
                        ' A series is closed once it counts 10 characters or more, so the next
                        ' result opens the next series before it is counted; series 8 takes the rest.
                        If conta(classe) >= 10 And classe < 8 Then
                            classe += 1
                        End If
                        stop_conta = 0
                        ' A one-character value counts 1 and any longer value counts 2, so the
                        ' count follows the characters added to c rather than the number of
                        ' results.
                        If Len(dt_appoggio_report.Rows(0)("piattello" & i)) = 1 Then
                            conta(classe) += 1
                        Else
                            conta(classe) += 2
                        End If
                    Else
                        ' A run of consecutive gaps, whether dash or null, advances the series
                        ' only once, and never past series 8.
                        If stop_conta = 0 And classe < 8 Then
                            classe += 1
                            stop_conta = 1
                        End If
                    End If
                Else
                    If stop_conta = 0 And classe < 8 Then
                        classe += 1
                        stop_conta = 1
                    End If
                End If
            Next
            ' Each divider sits after the cumulative count of all series up to its own. With
            ' conta(1)=3 and conta(2)=4, Line2 gets (7.5 + 0.5*7)/2.54, about 4.33. Series 8 has
            ' no divider, and an empty series hides its line.
            For i = 1 To 8
                Select Case i
                    Case 1

                        If conta(1) > 0 Then
                            Line1.X1 = (7.5 + 0.5 * conta(1)) / 2.54
                            Line1.X2 = (7.5 + 0.5 * conta(1)) / 2.54
                        Else
                            Line1.Visible = False
                        End If
                    Case 2
                        If conta(2) > 0 Then
                            Line2.X1 = (7.5 + 0.5 * (conta(1) + conta(2))) / 2.54
                            Line2.X2 = (7.5 + 0.5 * (conta(1) + conta(2))) / 2.54
                        Else
                            Line2.Visible = False
                        End If
                    Case 3
                        If conta(3) > 0 Then
                            Line3.X1 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3))) / 2.54
                            Line3.X2 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3))) / 2.54
                        Else
                            Line3.Visible = False
                        End If
                    Case 4

                        If conta(4) > 0 Then
                            Line4.X1 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4))) / 2.54
                            Line4.X2 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4))) / 2.54
                        Else
                            Line4.Visible = False
                        End If

                    Case 5
                        If conta(5) > 0 Then
                            Line8.X1 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5))) / 2.54
                            Line8.X2 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5))) / 2.54
                            Line8.Visible = True
                        Else
                            Line8.Visible = False
                        End If
                    Case 6
                        If conta(6) > 0 Then
                            Line9.X1 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5) + conta(6))) / 2.54
                            Line9.X2 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5) + conta(6))) / 2.54
                            Line9.Visible = True
                        Else
                            Line9.Visible = False
                        End If
                    Case 7
                        If conta(7) > 0 Then
                            Line10.X1 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5) + conta(6) + conta(7))) / 2.54
                            Line10.X2 = (7.5 + 0.5 * (conta(1) + conta(2) + conta(3) + conta(4) + conta(5) + conta(6) + conta(7))) / 2.54
                            Line10.Visible = True
                        Else
                            Line10.Visible = False
                        End If

                End Select
            Next

            ' Mid returns an empty string past the end of c, so labels beyond its length come out
            ' blank; characters after the 25th are not shown.
            Label2.Text = Mid(c, 1, 1)
            Label3.Text = Mid(c, 2, 1)
            Label4.Text = Mid(c, 3, 1)
            Label5.Text = Mid(c, 4, 1)
            Label6.Text = Mid(c, 5, 1)
            Label7.Text = Mid(c, 6, 1)
            Label8.Text = Mid(c, 7, 1)
            Label9.Text = Mid(c, 8, 1)
            Label10.Text = Mid(c, 9, 1)
            Label11.Text = Mid(c, 10, 1)
            Label12.Text = Mid(c, 11, 1)
            Label13.Text = Mid(c, 12, 1)
            Label14.Text = Mid(c, 13, 1)
            Label15.Text = Mid(c, 14, 1)
            Label16.Text = Mid(c, 15, 1)
            Label17.Text = Mid(c, 16, 1)
            Label18.Text = Mid(c, 17, 1)
            Label19.Text = Mid(c, 18, 1)
            Label20.Text = Mid(c, 19, 1)
            Label21.Text = Mid(c, 20, 1)
            Label22.Text = Mid(c, 21, 1)
            Label23.Text = Mid(c, 22, 1)
            Label24.Text = Mid(c, 23, 1)
            Label25.Text = Mid(c, 24, 1)
            Label26.Text = Mid(c, 25, 1)


        End If

        ' Reset on every detail format, so it shows only when the position checked below converts
        ' to 1.
        Shape72.Visible = False

        ' Looks up the giudici value for the record whose ID is appo_num; this runs for every
        ' discipline, not only for the one handled above.
        Dim dt As DataTable = U_OpenDB.GetTable("SELECT giudici FROM tab_gare WHERE ID=" & appo_num)

        If dt.Rows.Count > 0 Then

            Dim fl_cont As String = "000000"
            If Not IsDBNull(dt.Rows(0)("giudici")) Then
                If dt.Rows(0)("giudici") <> "" Then
                    fl_cont = dt.Rows(0)("giudici")
                    ' contatore_statino picks the character position; any position beyond 6 leaves
                    ' Shape72 hidden.
                    If contatore_statino <= 6 Then
                        If CDbl(Mid(fl_cont, contatore_statino, 1)) = 1 Then
                            Shape72.Visible = True
                        End If
                    End If

                End If
            End If
        End If

        ' Advances on every call, even when no row is found, so the next detail format checks the
        ' next position; the counter is shared and is not reset here.
        contatore_statino = contatore_statino + 1
    End Sub
End Class
