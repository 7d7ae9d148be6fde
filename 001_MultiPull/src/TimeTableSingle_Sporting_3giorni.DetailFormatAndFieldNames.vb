' Turns the numeric field codes printed in the detail row into display names and gives each detail
' row its own page. As each detail section is formatted, eight text boxes are read as numbers and
' paired with a day series: boxes 1 to 3 use series 1, boxes 4 to 6 use series 2, and boxes 7 and
' 8 use series 3. trovo_nome_campo_con_serie_giorno passes each pair to a per-series lookup. Each
' lookup picks either a series-specific or a shared vg_ name variable, depending on that field's
' vg_sempre flag. All vg_ values are read at format time and never passed in, so they must hold
' their final contents before the report runs.
Imports Microsoft.Win32
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Printing

Partial Public Class TimeTableSingle_Sporting_3giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs once per detail row during layout. It replaces each code-bearing text box with a name
    ''' only when the lookup yields a non-empty string. When the lookup finds nothing, the box keeps
    ''' its original numeric text.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format


        ' The page-break setting is reset here and set to After at the end of the handler, so the
        ' value in effect once formatting finishes is After.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        Dim strnomecampo1 As String
        ' Val turns the box text into a number, and it is implicitly converted to Integer for the
        ' campo parameter. Text with no leading digits gives 0, which matches no Case in the
        ' lookups, so the box is left unchanged. Fractions are rounded, so "3.5" becomes 4.
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo1.Text), 1)
        ' A lookup that matched nothing returns Nothing, and in Visual Basic Nothing compares
        ' equal to "", so this test also guards against that case.
        If strnomecampo1 <> "" Then
            txtcampo1.Text = strnomecampo1
        End If
        ' Boxes 1 to 3 share series 1. Box 2 follows the same rule as box 1, only reading its own
        ' code.
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo2.Text), 1)
        If strnomecampo1 <> "" Then
            txtcampo2.Text = strnomecampo1
        End If
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo3.Text), 1)
        If strnomecampo1 <> "" Then
            txtcampo3.Text = strnomecampo1
        End If
        ' From here the series changes to 2 for boxes 4 to 6. For example, if txtcampo4 shows "5",
        ' this calls the series-2 lookup with campo 5. That returns vg_nome_campo52 when
        ' vg_sempre5 is 0, and vg_nome_campo5 otherwise, provided the chosen value is neither
        ' DBNull nor empty.
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo4.Text), 2)
        If strnomecampo1 <> "" Then
            txtcampo4.Text = strnomecampo1
        End If
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo5.Text), 2)
        If strnomecampo1 <> "" Then
            txtcampo5.Text = strnomecampo1
        End If
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo6.Text), 2)
        If strnomecampo1 <> "" Then
            txtcampo6.Text = strnomecampo1
        End If
        ' Boxes 7 and 8 use series 3. No box in this handler uses series 4.
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo7.Text), 3)
        If strnomecampo1 <> "" Then
            txtcampo7.Text = strnomecampo1
        End If
        strnomecampo1 = trovo_nome_campo_con_serie_giorno(Val(txtcampo8.Text), 3)
        If strnomecampo1 <> "" Then
            txtcampo8.Text = strnomecampo1
        End If

        ' With NewPage set to After, the report starts a new page after this detail section, so
        ' each row prints on its own page.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub
    ''' <summary>
    ''' Routes a field number to the lookup for the given day series. The function is declared
    ''' without an As clause, so its result is typed Object. Any giorno outside 1 to 4 matches no
    ''' Case, leaves tornacampo unassigned and returns Nothing, which the caller treats as no name.
    ''' </summary>
    Public Shared Function trovo_nome_campo_con_serie_giorno(ByVal campo As Integer, ByVal giorno As Integer)
        ' funzione che data la serie giorno e numero campo, restituisce il nome del campo giusto.
        Dim tornacampo As String
        ' Only the series number chooses the lookup. The field number is passed on unchanged.
        Select Case giorno
            Case 1
                tornacampo = trovo_nome_campo_con_giorno1(campo)
            Case 2
                tornacampo = trovo_nome_campo_con_giorno2(campo)
            Case 3
                tornacampo = trovo_nome_campo_con_giorno3(campo)
            Case 4
                ' Series 4 is handled by trovo_nome_campo_con_giorno4, which follows the same call
                ' shape as the other three lookups.
                tornacampo = trovo_nome_campo_con_giorno4(campo)
        End Select
        ' Holds whatever the chosen lookup returned, including Nothing when that lookup found no
        ' usable name.
        Return tornacampo
    End Function

    ''' <summary>
    ''' Series-1 lookup for field numbers 1 to 12. For each field, its vg_sempre flag decides the
    ''' source. A flag of 0 selects the series-1 variable, whose name ends in the field number
    ''' followed by 1. Any other value, including negatives, selects the shared variable for that
    ''' field. Only the chosen variable is examined. If it is DBNull or empty, the other variable is
    ''' not tried, and the result is Nothing.
    ''' </summary>
    Public Shared Function trovo_nome_campo_con_giorno1(ByVal campo As Integer)
        ' Stays Nothing unless exactly one branch below assigns it. A campo outside 1 to 12, such
        ' as 0 from non-numeric text, returns Nothing.
        Dim tornacampo As String
        Select Case campo
            Case 1
                ' Example: with vg_sempre1 = 0 and vg_nome_campo11 set to a non-empty name, field
                ' 1 resolves to that name. If vg_sempre1 is 1, vg_nome_campo1 is used instead.
                If vg_sempre1 = 0 Then
                    ' The DBNull test comes before the emptiness test, so the comparison with ""
                    ' is only made on a value that is not DBNull.
                    If IsDBNull(vg_nome_campo11) = False Then
                        If vg_nome_campo11 <> "" Then
                            tornacampo = vg_nome_campo11
                        End If
                    End If
                Else
                    ' Shared source for field 1. The same variable is read here by every series
                    ' lookup, so a non-zero vg_sempre1 gives field 1 the same name in all series.
                    If IsDBNull(vg_nome_campo1) = False Then
                        If vg_nome_campo1 <> "" Then
                            tornacampo = vg_nome_campo1
                        End If
                    End If
                End If

            Case 2
                If vg_sempre2 = 0 Then
                    If IsDBNull(vg_nome_campo21) = False Then
                        If vg_nome_campo21 <> "" Then
                            tornacampo = vg_nome_campo21
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo2) = False Then
                        If vg_nome_campo2 <> "" Then
                            tornacampo = vg_nome_campo2
                        End If
                    End If
                End If

            Case 3
                If vg_sempre3 = 0 Then
                    If IsDBNull(vg_nome_campo31) = False Then
                        If vg_nome_campo31 <> "" Then
                            tornacampo = vg_nome_campo31
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo3) = False Then
                        If vg_nome_campo3 <> "" Then
                            tornacampo = vg_nome_campo3
                        End If
                    End If
                End If

            Case 4
                If vg_sempre4 = 0 Then
                    If IsDBNull(vg_nome_campo41) = False Then
                        If vg_nome_campo41 <> "" Then
                            tornacampo = vg_nome_campo41
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo4) = False Then
                        If vg_nome_campo4 <> "" Then
                            tornacampo = vg_nome_campo4
                        End If
                    End If
                End If
            ' Fields 5 to 9 repeat the same two-way choice, using the matching vg_sempre flag and
            ' name variables.
            Case 5
                If vg_sempre5 = 0 Then
                    If IsDBNull(vg_nome_campo51) = False Then
                        If vg_nome_campo51 <> "" Then
                            tornacampo = vg_nome_campo51
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo5) = False Then
                        If vg_nome_campo5 <> "" Then
                            tornacampo = vg_nome_campo5
                        End If
                    End If
                End If

            Case 6
                If vg_sempre6 = 0 Then
                    If IsDBNull(vg_nome_campo61) = False Then
                        If vg_nome_campo61 <> "" Then
                            tornacampo = vg_nome_campo61
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo6) = False Then
                        If vg_nome_campo6 <> "" Then
                            tornacampo = vg_nome_campo6
                        End If
                    End If
                End If
            Case 7

                If vg_sempre7 = 0 Then
                    If IsDBNull(vg_nome_campo71) = False Then
                        If vg_nome_campo71 <> "" Then
                            tornacampo = vg_nome_campo71
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo7) = False Then
                        If vg_nome_campo7 <> "" Then
                            tornacampo = vg_nome_campo7
                        End If
                    End If
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    If IsDBNull(vg_nome_campo81) = False Then
                        If vg_nome_campo81 <> "" Then
                            tornacampo = vg_nome_campo81
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo8) = False Then
                        If vg_nome_campo8 <> "" Then
                            tornacampo = vg_nome_campo8
                        End If
                    End If
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    If IsDBNull(vg_nome_campo91) = False Then
                        If vg_nome_campo91 <> "" Then
                            tornacampo = vg_nome_campo91
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo9) = False Then
                        If vg_nome_campo9 <> "" Then
                            tornacampo = vg_nome_campo9
                        End If
                    End If
                End If

            ' From field 10 upward the names have three-digit suffixes. The series-specific
            ' variable is the field number followed by the series digit, for example 101 for
            ' series 1.
            Case 10
                If vg_sempre10 = 0 Then
                    If IsDBNull(vg_nome_campo101) = False Then
                        If vg_nome_campo101 <> "" Then
                            tornacampo = vg_nome_campo101
                        End If
                    End If
                Else
                    ' For fields 10 to 12, the shared variable is the field number followed by 0
                    ' (100, 110, 120), not the bare field number used for fields 1 to 9.
                    If IsDBNull(vg_nome_campo100) = False Then
                        If vg_nome_campo100 <> "" Then
                            tornacampo = vg_nome_campo100
                        End If
                    End If
                End If
            Case 11

                If vg_sempre11 = 0 Then
                    If IsDBNull(vg_nome_campo111) = False Then
                        If vg_nome_campo111 <> "" Then
                            tornacampo = vg_nome_campo111
                        End If
                    End If
                Else
                    ' Shared source for field 11, read the same way by the series-2 and series-3
                    ' lookups.
                    If IsDBNull(vg_nome_campo110) = False Then
                        If vg_nome_campo110 <> "" Then
                            tornacampo = vg_nome_campo110
                        End If
                    End If
                End If
            Case 12
                If vg_sempre12 = 0 Then
                    If IsDBNull(vg_nome_campo121) = False Then
                        If vg_nome_campo121 <> "" Then
                            tornacampo = vg_nome_campo121
                        End If
                    End If
                Else
                    ' Shared source for field 12. When this value is DBNull or empty, field 12
                    ' gets no name and the box keeps its code.
                    If IsDBNull(vg_nome_campo120) = False Then
                        If vg_nome_campo120 <> "" Then
                            tornacampo = vg_nome_campo120
                        End If
                    End If
                End If
        End Select
        ' Nothing is returned when no branch assigned a value, and the caller then leaves the text
        ' box as it was.
        Return tornacampo
    End Function

    ''' <summary>
    ''' Series-2 lookup. It has the same structure and rules as the series-1 lookup, but each
    ''' series-specific variable ends in 2 instead of 1. The shared variables and vg_sempre flags
    ''' are the same ones, so only fields whose flag is 0 can differ between series.
    ''' </summary>
    Public Shared Function trovo_nome_campo_con_giorno2(ByVal campo As Integer)
        ' Unassigned unless a branch matches with a usable value, so the result is Nothing for
        ' unknown fields or missing names.
        Dim tornacampo As String
        Select Case campo
            Case 1
                ' Example: vg_sempre1 = 0 with vg_nome_campo12 empty returns Nothing, even if
                ' vg_nome_campo1 holds a name.
                If vg_sempre1 = 0 Then
                    ' DBNull is checked first, so only a non-DBNull value reaches the emptiness
                    ' test.
                    If IsDBNull(vg_nome_campo12) = False Then
                        If vg_nome_campo12 <> "" Then
                            tornacampo = vg_nome_campo12
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo1) = False Then
                        If vg_nome_campo1 <> "" Then
                            tornacampo = vg_nome_campo1
                        End If
                    End If
                End If

            Case 2
                If vg_sempre2 = 0 Then
                    If IsDBNull(vg_nome_campo22) = False Then
                        If vg_nome_campo22 <> "" Then
                            tornacampo = vg_nome_campo22
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo2) = False Then
                        If vg_nome_campo2 <> "" Then
                            tornacampo = vg_nome_campo2
                        End If
                    End If
                End If

            Case 3
                If vg_sempre3 = 0 Then
                    If IsDBNull(vg_nome_campo32) = False Then
                        If vg_nome_campo32 <> "" Then
                            tornacampo = vg_nome_campo32
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo3) = False Then
                        If vg_nome_campo3 <> "" Then
                            tornacampo = vg_nome_campo3
                        End If
                    End If
                End If

            Case 4
                If vg_sempre4 = 0 Then
                    If IsDBNull(vg_nome_campo42) = False Then
                        If vg_nome_campo42 <> "" Then
                            tornacampo = vg_nome_campo42
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo4) = False Then
                        If vg_nome_campo4 <> "" Then
                            tornacampo = vg_nome_campo4
                        End If
                    End If
                End If
            Case 5
                If vg_sempre5 = 0 Then
                    If IsDBNull(vg_nome_campo52) = False Then
                        If vg_nome_campo52 <> "" Then
                            tornacampo = vg_nome_campo52
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo5) = False Then
                        If vg_nome_campo5 <> "" Then
                            tornacampo = vg_nome_campo5
                        End If
                    End If
                End If

            Case 6
                If vg_sempre6 = 0 Then
                    If IsDBNull(vg_nome_campo62) = False Then
                        If vg_nome_campo62 <> "" Then
                            tornacampo = vg_nome_campo62
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo6) = False Then
                        If vg_nome_campo6 <> "" Then
                            tornacampo = vg_nome_campo6
                        End If
                    End If
                End If
            Case 7

                If vg_sempre7 = 0 Then
                    If IsDBNull(vg_nome_campo72) = False Then
                        If vg_nome_campo72 <> "" Then
                            tornacampo = vg_nome_campo72
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo7) = False Then
                        If vg_nome_campo7 <> "" Then
                            tornacampo = vg_nome_campo7
                        End If
                    End If
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    If IsDBNull(vg_nome_campo82) = False Then
                        If vg_nome_campo82 <> "" Then
                            tornacampo = vg_nome_campo82
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo8) = False Then
                        If vg_nome_campo8 <> "" Then
                            tornacampo = vg_nome_campo8
                        End If
                    End If
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    If IsDBNull(vg_nome_campo92) = False Then
                        If vg_nome_campo92 <> "" Then
                            tornacampo = vg_nome_campo92
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo9) = False Then
                        If vg_nome_campo9 <> "" Then
                            tornacampo = vg_nome_campo9
                        End If
                    End If
                End If

            ' Field 10 in series 2 reads vg_nome_campo102 when its flag is 0.
            Case 10
                If vg_sempre10 = 0 Then
                    If IsDBNull(vg_nome_campo102) = False Then
                        If vg_nome_campo102 <> "" Then
                            tornacampo = vg_nome_campo102
                        End If
                    End If
                Else
                    ' The shared field-10 name is vg_nome_campo100, the same variable the series-1
                    ' and series-3 lookups use.
                    If IsDBNull(vg_nome_campo100) = False Then
                        If vg_nome_campo100 <> "" Then
                            tornacampo = vg_nome_campo100
                        End If
                    End If
                End If
            Case 11

                If vg_sempre11 = 0 Then
                    If IsDBNull(vg_nome_campo112) = False Then
                        If vg_nome_campo112 <> "" Then
                            tornacampo = vg_nome_campo112
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo110) = False Then
                        If vg_nome_campo110 <> "" Then
                            tornacampo = vg_nome_campo110
                        End If
                    End If
                End If
            Case 12
                If vg_sempre12 = 0 Then
                    If IsDBNull(vg_nome_campo122) = False Then
                        If vg_nome_campo122 <> "" Then
                            tornacampo = vg_nome_campo122
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo120) = False Then
                        If vg_nome_campo120 <> "" Then
                            tornacampo = vg_nome_campo120
                        End If
                    End If
                End If
        End Select
        ' Returns Nothing when no usable name was found for the field.
        Return tornacampo
    End Function

    ''' <summary>
    ''' Series-3 lookup, used by the handler for boxes 7 and 8. It has the same structure as the
    ''' other lookups, with series-specific variables ending in 3 and the same shared fallbacks
    ''' chosen by the vg_sempre flags.
    ''' </summary>
    Public Shared Function trovo_nome_campo_con_giorno3(ByVal campo As Integer)
        ' Left unassigned for field numbers outside 1 to 12, so such calls return Nothing.
        Dim tornacampo As String
        Select Case campo
            Case 1
                ' A flag of 0 selects the series-3 name. Any other value selects the shared name
                ' vg_nome_campo1.
                If vg_sempre1 = 0 Then
                    ' Only a value that is not DBNull reaches the emptiness test.
                    If IsDBNull(vg_nome_campo13) = False Then
                        If vg_nome_campo13 <> "" Then
                            tornacampo = vg_nome_campo13
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo1) = False Then
                        If vg_nome_campo1 <> "" Then
                            tornacampo = vg_nome_campo1
                        End If
                    End If
                End If

            Case 2
                If vg_sempre2 = 0 Then
                    If IsDBNull(vg_nome_campo23) = False Then
                        If vg_nome_campo23 <> "" Then
                            tornacampo = vg_nome_campo23
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo2) = False Then
                        If vg_nome_campo2 <> "" Then
                            tornacampo = vg_nome_campo2
                        End If
                    End If
                End If

            Case 3
                If vg_sempre3 = 0 Then
                    If IsDBNull(vg_nome_campo33) = False Then
                        If vg_nome_campo33 <> "" Then
                            tornacampo = vg_nome_campo33
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo3) = False Then
                        If vg_nome_campo3 <> "" Then
                            tornacampo = vg_nome_campo3
                        End If
                    End If
                End If

            Case 4
                If vg_sempre4 = 0 Then
                    If IsDBNull(vg_nome_campo43) = False Then
                        If vg_nome_campo43 <> "" Then
                            tornacampo = vg_nome_campo43
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo4) = False Then
                        If vg_nome_campo4 <> "" Then
                            tornacampo = vg_nome_campo4
                        End If
                    End If
                End If
            Case 5
                If vg_sempre5 = 0 Then
                    If IsDBNull(vg_nome_campo53) = False Then
                        If vg_nome_campo53 <> "" Then
                            tornacampo = vg_nome_campo53
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo5) = False Then
                        If vg_nome_campo5 <> "" Then
                            tornacampo = vg_nome_campo5
                        End If
                    End If
                End If

            Case 6
                If vg_sempre6 = 0 Then
                    If IsDBNull(vg_nome_campo63) = False Then
                        If vg_nome_campo63 <> "" Then
                            tornacampo = vg_nome_campo63
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo6) = False Then
                        If vg_nome_campo6 <> "" Then
                            tornacampo = vg_nome_campo6
                        End If
                    End If
                End If
            Case 7

                If vg_sempre7 = 0 Then
                    If IsDBNull(vg_nome_campo73) = False Then
                        If vg_nome_campo73 <> "" Then
                            tornacampo = vg_nome_campo73
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo7) = False Then
                        If vg_nome_campo7 <> "" Then
                            tornacampo = vg_nome_campo7
                        End If
                    End If
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    If IsDBNull(vg_nome_campo83) = False Then
                        If vg_nome_campo83 <> "" Then
                            tornacampo = vg_nome_campo83
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo8) = False Then
                        If vg_nome_campo8 <> "" Then
                            tornacampo = vg_nome_campo8
                        End If
                    End If
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    If IsDBNull(vg_nome_campo93) = False Then
                        If vg_nome_campo93 <> "" Then
                            tornacampo = vg_nome_campo93
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo9) = False Then
                        If vg_nome_campo9 <> "" Then
                            tornacampo = vg_nome_campo9
                        End If
                    End If
                End If

            ' Field 10 in series 3 uses vg_nome_campo103 when vg_sempre10 is 0.
            Case 10
                If vg_sempre10 = 0 Then
                    If IsDBNull(vg_nome_campo103) = False Then
                        If vg_nome_campo103 <> "" Then
                            tornacampo = vg_nome_campo103
                        End If
                    End If
                Else
                    ' Shared field-10 name, identical across all series.
                    If IsDBNull(vg_nome_campo100) = False Then
                        If vg_nome_campo100 <> "" Then
                            tornacampo = vg_nome_campo100
                        End If
                    End If
                End If
            Case 11

                If vg_sempre11 = 0 Then
                    If IsDBNull(vg_nome_campo113) = False Then
                        If vg_nome_campo113 <> "" Then
                            tornacampo = vg_nome_campo113
                        End If
                    End If
                Else
                    If IsDBNull(vg_nome_campo110) = False Then
                        If vg_nome_campo110 <> "" Then
                            tornacampo = vg_nome_campo110
                        End If
                    End If
                End If
            ' Field 12 uses vg_nome_campo123 for series 3 and vg_nome_campo120 as the shared
            ' value.
            Case 12
                If vg_sempre12 = 0 Then
                    If IsDBNull(vg_nome_campo123) = False Then
                        If vg_nome_campo123 <> "" Then
                            tornacampo = vg_nome_campo123
                        End If
                    End If
                Else
                    ' An empty or DBNull shared value leaves field 12 without a name.
                    If IsDBNull(vg_nome_campo120) = False Then
                        If vg_nome_campo120 <> "" Then
                            tornacampo = vg_nome_campo120
                        End If
                    End If
                End If
        End Select
        ' The result is Nothing when nothing matched. The handler then compares it with "" and
        ' keeps the numeric text.
        Return tornacampo
    End Function

End Class
