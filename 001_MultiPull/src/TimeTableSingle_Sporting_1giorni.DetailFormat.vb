' Formats each detail band of an ActiveReports section report by replacing numeric codes in its
' txtcampo text boxes with names. The Detail1.Format handler reads the class field appo to decide
' how many boxes to process, counting upward from txtcampo1. It passes each box's numeric value,
' with a fixed second argument of 1, to the shared lookup on TimeTableSingle_Sporting_3giorni.
' Only non-empty results are written back. It then leaves the section set to break the page after
' it, so each detail record ends its page.
Partial Public Class TimeTableSingle_Sporting_1giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Raised by ActiveReports before Detail1 is rendered, so whatever text the boxes hold when
    ''' this returns is what gets printed for the section.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

        ' Cleared on entry, but the value that counts is the one left when the handler returns,
        ' which is the After set at the end.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None

        ' Holds each lookup result in turn and is reused for every box.
        Dim nome_campo As String
        ' appo is compared as a string, so it must hold exactly one of the digits "2" to "8". Each
        ' case handles that many boxes, txtcampo1 through txtcampoN. Any other value, such as "1",
        ' "9" or " 5", matches no case and leaves every box untouched. For example, appo = "5"
        ' rewrites txtcampo1 to txtcampo5 and leaves txtcampo6 to txtcampo8 as they were.
        Select Case appo
            Case "8"
                ' Val reads the leading number of the text and ignores what follows, returning 0
                ' for empty or non-numeric text. CInt then rounds to an integer, half to even. For
                ' example, "12" gives 12, "7 A" gives 7, "2.5" gives 2 and "" gives 0. A value
                ' beyond the Int32 range makes CInt throw an OverflowException, which stops
                ' formatting of this section.
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                ' An empty result means no name came back, so the numeric code stays visible
                ' instead of the box being blanked.
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                ' Each box is looked up independently, so a failed lookup on one box does not
                ' affect the next.
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo4.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo5.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo6.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo7.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo7.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo8.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo8.Text = nome_campo
                End If

            ' These are the same steps as in the case above, applied to seven boxes. The cases
            ' repeat the lookups instead of sharing them, so adding or removing a box means
            ' editing every case that should include it.
            Case "7"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo4.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo5.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo6.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo7.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo7.Text = nome_campo
                End If

            ' Six boxes are handled here, so txtcampo7 and txtcampo8 keep whatever text they
            ' already had.
            Case "6"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo4.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo5.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo6.Text = nome_campo
                End If

            ' Five boxes are handled here, so txtcampo6 onward keep their existing text.
            Case "5"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo4.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo5.Text = nome_campo
                End If

            ' Four boxes are handled here, so txtcampo5 onward keep their existing text.
            Case "4"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo4.Text = nome_campo
                End If

            ' Three boxes are handled here, so txtcampo4 onward keep their existing text.
            Case "3"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo3.Text = nome_campo
                End If

            ' This is the smallest count handled: only the first two boxes are looked up, and
            ' txtcampo3 onward keep their existing text.
            Case "2"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo1.Text = nome_campo
                End If
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If nome_campo <> "" Then
                    txtcampo2.Text = nome_campo
                End If

        End Select
        ' Setting this last means the section always ends its page, whatever case ran, including
        ' when no case matched, so the next detail record starts on a new page.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub

End Class
