' Rewrites the field-number text boxes of each detail row into names before the row is printed,
' then makes every detail section end its page. The Format handler reads the two-count layout
' string appo, written "first;second", and picks how many boxes to convert. Boxes from txtcampo1
' upward are looked up with day argument 1, and boxes from txtcampo5 upward with day argument 2.
' Name lookup is delegated to the shared method trovo_nome_campo_con_serie_giorno of
' TimeTableSingle_Sporting_3giorni, so both report classes resolve names the same way.
Partial Public Class TimeTableSingle_Sporting_2giorni
    Inherits GrapeCity.ActiveReports.SectionReport

#Region "ActiveReport Designer generated code"

#End Region


    ''' <summary>
    ''' Runs once per detail record, after the bound boxes have their data and before the section is
    ''' rendered, so changing Text here changes what is printed.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format


        ' This value does not last: no branch returns early, so the assignment at the end of the
        ' handler is the one in effect when the handler completes normally.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None

        ' Holds each lookup result so a box is changed only when a name was found.
        Dim tmp2 As String

        ' The first count is how many boxes from txtcampo1 are converted, and the second is how
        ' many from txtcampo5. Any other string, including one with spaces such as "4; 4", matches
        ' no case and leaves every box showing its raw text.
        Select Case appo
            ' Only this layout touches txtcampo4 and txtcampo8. Boxes 1–4 are converted with day 1
            ' and boxes 5–8 with day 2.
            Case "4;4"
                ' Val reads the leading number of the text and ignores what follows, so "12 " or
                ' "12a" gives 12, while empty or non-numeric text gives 0 and is still looked up.
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
                ' An empty result means no name was found. The box then keeps its original number
                ' instead of going blank.
                If Not tmp2 = "" Then
                    txtcampo1.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo2.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo3.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo4.Text = tmp2
                End If

                ' The second group starts at txtcampo5 whatever the first count is. In a "2;3"
                ' row, txtcampo3 and txtcampo4 are therefore skipped.
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo5.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo6.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo7.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo8.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo8.Text = tmp2
                End If
            ' In the "3;3" layout, boxes 1–3 use day 1 and boxes 5–7 use day 2. Boxes 4 and 8 keep
            ' their raw text.
            Case "3;3"
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo1.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo2.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo3.Text = tmp2
                End If

                ' With a second count of 3, boxes 5, 6 and 7 are converted with day 2.
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo5.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo6.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo7.Text = tmp2
                End If
            ' In the "3;2" layout, boxes 1–3 use day 1 and only boxes 5–6 use day 2, so txtcampo7
            ' is left as it was.
            Case "3;2"
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo1.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo2.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo3.Text = tmp2
                End If

                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo5.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo6.Text = tmp2
                End If
            ' In the "2;3" layout, boxes 1–2 use day 1 and boxes 5–7 use day 2.
            Case "2;3"
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo1.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo2.Text = tmp2
                End If

                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo5.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo6.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo7.Text = tmp2
                End If
            ' The smallest layout converts four boxes: txtcampo1 and txtcampo2 with day 1, then
            ' txtcampo5 and txtcampo6 with day 2.
            Case "2;2"
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo1.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
                If Not tmp2 = "" Then
                    txtcampo2.Text = tmp2
                End If

                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo5.Text = tmp2
                End If
                tmp2 = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
                If Not tmp2 = "" Then
                    txtcampo6.Text = tmp2
                End If

        End Select

        ' Because this is the last assignment, every detail section that formats without an error
        ' is followed by a page break, whatever appo holds.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub


End Class
