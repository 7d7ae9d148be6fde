' Lays out thirty slots, each a label with two shapes, in six groups of five, and fills them each
' time the detail section is formatted. The counter contatore_statino picks one layout: for a
' value k from 1 to 6, group 7-k is hidden and placeholder label Label(38-k) is shown in its
' place, and the other 25 slots are numbered in group order. When appo1 matches entry 0, 9 or 15
' of nome_disciplina, the non-dash values from columns piattello1 to piattello25 of the first row
' of dt_appoggio_report replace those numbers, starting at the group just after the hidden one and
' wrapping round. Shape72 is then shown if the character at position k of the giudici column for
' record appo_num in tab_gare is 1. The counter is incremented after every format, so consecutive
' details step through the six layouts.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports System.Data.OleDb
Imports GrapeCity.ActiveReports.Rendering.IO
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports GrapeCity.ActiveReports.Export.Html
Imports GrapeCity.ActiveReports.Export.Excel
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.IO.Ports
Imports System.Drawing.Printing

Partial Public Class Statino_Compak
    Inherits SectionReport

    ''' <summary>
    ''' Starts by restoring every control to a full default state and only then hides or renames
    ''' things for the current counter value. This lets the same controls be reused for each
    ''' formatted detail, so a slot hidden for one layout shows again on the next. The counter
    ''' increment at the end is what moves the next call on to the following layout.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' All six placeholder labels get the same resource text, and all are hidden again further
        ' down. Only the one chosen by the counter is shown.
        Label32.Text = Resources.Master.Resources.stringhe.Generic_ATTESA
        Label33.Text = Resources.Master.Resources.stringhe.Generic_ATTESA
        Label34.Text = Resources.Master.Resources.stringhe.Generic_ATTESA
        Label35.Text = Resources.Master.Resources.stringhe.Generic_ATTESA
        Label36.Text = Resources.Master.Resources.stringhe.Generic_ATTESA
        Label37.Text = Resources.Master.Resources.stringhe.Generic_ATTESA

        ' The groups used below are G1 = Label2-6 with Shape1, Shape5-8 and Shape29-33; G2 =
        ' Label7-11 with Shape9-13 and Shape34-38; G3 = Label12-16 with Shape14-18 and Shape39-43;
        ' G4 = Label17-21 with Shape19-23 and Shape44-48; G5 = Label22-26 with Shape24-28 and
        ' Shape49-53; and G6 = Label27-31 with Shape56-60 and Shape61-65.
        Shape1.Visible = True
        Shape5.Visible = True
        Shape6.Visible = True
        Shape7.Visible = True
        Shape8.Visible = True
        Shape9.Visible = True
        Shape10.Visible = True
        Shape11.Visible = True
        Shape12.Visible = True
        Shape13.Visible = True
        Shape14.Visible = True
        Shape15.Visible = True
        Shape16.Visible = True
        Shape17.Visible = True
        Shape18.Visible = True
        Shape19.Visible = True
        Shape20.Visible = True
        Shape21.Visible = True
        Shape22.Visible = True
        Shape23.Visible = True
        Shape24.Visible = True
        Shape25.Visible = True
        Shape26.Visible = True
        Shape27.Visible = True
        Shape28.Visible = True

        ' G6's first shape row, Shape56-60, is handled apart from Shape1-28 because its numbering
        ' differs. It must be visible by default too, or layouts 2 to 6 would lose it.
        Shape56.Visible = True
        Shape57.Visible = True
        Shape58.Visible = True
        Shape59.Visible = True
        Shape60.Visible = True

        Shape29.Visible = True
        Shape30.Visible = True
        Shape31.Visible = True
        Shape32.Visible = True
        Shape33.Visible = True
        Shape34.Visible = True
        Shape35.Visible = True
        Shape36.Visible = True
        Shape37.Visible = True
        Shape38.Visible = True
        Shape39.Visible = True
        Shape40.Visible = True
        Shape41.Visible = True
        Shape42.Visible = True
        Shape43.Visible = True
        Shape44.Visible = True
        Shape45.Visible = True
        Shape46.Visible = True
        Shape47.Visible = True
        Shape48.Visible = True
        Shape49.Visible = True
        Shape50.Visible = True
        Shape51.Visible = True
        Shape52.Visible = True
        Shape53.Visible = True

        Shape61.Visible = True
        Shape62.Visible = True
        Shape63.Visible = True
        Shape64.Visible = True
        Shape65.Visible = True

        ' All thirty slot labels start visible. Each case below hides exactly one group of five.
        Label2.Visible = True
        Label3.Visible = True
        Label4.Visible = True
        Label5.Visible = True
        Label6.Visible = True
        Label7.Visible = True
        Label8.Visible = True
        Label9.Visible = True
        Label10.Visible = True
        Label11.Visible = True
        Label12.Visible = True
        Label13.Visible = True
        Label14.Visible = True
        Label15.Visible = True
        Label16.Visible = True
        Label17.Visible = True
        Label18.Visible = True
        Label19.Visible = True
        Label20.Visible = True
        Label21.Visible = True
        Label22.Visible = True
        Label23.Visible = True
        Label24.Visible = True
        Label25.Visible = True
        Label26.Visible = True

        Label27.Visible = True
        Label28.Visible = True
        Label29.Visible = True
        Label30.Visible = True
        Label31.Visible = True

        ' The default numbering runs 1 to 25 across G1-G5, which is exactly the layout for counter
        ' 1, where G6 is hidden.
        Label2.Text = "1"
        Label3.Text = "2"
        Label4.Text = "3"
        Label5.Text = "4"
        Label6.Text = "5"
        Label7.Text = "6"
        Label8.Text = "7"
        Label9.Text = "8"
        Label10.Text = "9"
        Label11.Text = "10"
        Label12.Text = "11"
        Label13.Text = "12"
        Label14.Text = "13"
        Label15.Text = "14"
        Label16.Text = "15"
        Label17.Text = "16"
        Label18.Text = "17"
        Label19.Text = "18"
        Label20.Text = "19"
        Label21.Text = "20"
        Label22.Text = "21"
        Label23.Text = "22"
        Label24.Text = "23"
        Label25.Text = "24"
        Label26.Text = "25"

        ' G6 starts as 21-25 because it is the last visible group in every layout except 1. In
        ' layout 1 it is hidden anyway.
        Label27.Text = "21"
        Label28.Text = "22"
        Label29.Text = "23"
        Label30.Text = "24"
        Label31.Text = "25"

        ' The placeholders are hidden here so that at most one of them, chosen by the counter,
        ' shows. If the counter is outside 1-6, none shows.
        Label32.Visible = False
        Label33.Visible = False
        Label34.Visible = False
        Label35.Visible = False
        Label36.Visible = False
        Label37.Visible = False

        ' For counter k the case hides group 7-k (both shape rows and its labels) and renumbers
        ' the visible groups after it, so the numbers read 1-25 in group order, skipping the
        ' hidden one. For example, k = 4 hides G3: G1 and G2 keep 1-10 and G4-G6 become 11-25. If
        ' the counter is 0 or above 6, no case matches and all thirty slots stay visible with the
        ' defaults.
        Select Case contatore_statino
            ' Layout 1 hides G6. The default numbers 1-25 on G1-G5 already fit, so no relabelling
            ' is needed.
            Case 1

                Label37.Visible = True

                Shape61.Visible = False
                Shape62.Visible = False
                Shape63.Visible = False
                Shape64.Visible = False
                Shape65.Visible = False
                Shape56.Visible = False
                Shape57.Visible = False
                Shape58.Visible = False
                Shape59.Visible = False
                Shape60.Visible = False

                Label27.Visible = False
                Label28.Visible = False
                Label29.Visible = False
                Label30.Visible = False
                Label31.Visible = False


            ' Layout 2 hides G5. G1-G4 keep 1-20 and G6 keeps its default 21-25, so again no text
            ' changes.
            Case 2

                Label36.Visible = True

                Shape49.Visible = False
                Shape50.Visible = False
                Shape51.Visible = False
                Shape52.Visible = False
                Shape53.Visible = False

                Shape24.Visible = False
                Shape25.Visible = False
                Shape26.Visible = False
                Shape27.Visible = False
                Shape28.Visible = False

                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False
                Label25.Visible = False
                Label26.Visible = False

            ' Layout 3 hides G4, so G5 takes over 16-20 from it. G6 stays at 21-25.
            Case 3
                Label35.Visible = True

                Shape44.Visible = False
                Shape45.Visible = False
                Shape46.Visible = False
                Shape47.Visible = False
                Shape48.Visible = False

                Shape19.Visible = False
                Shape20.Visible = False
                Shape21.Visible = False
                Shape22.Visible = False
                Shape23.Visible = False

                Label17.Visible = False
                Label18.Visible = False
                Label19.Visible = False
                Label20.Visible = False
                Label21.Visible = False

                ' G5's labels are renumbered to close the gap left by hiding G4.
                Label22.Text = "16"
                Label23.Text = "17"
                Label24.Text = "18"
                Label25.Text = "19"
                Label26.Text = "20"

            ' Layout 4 hides G3, so G4 and G5 each shift back by five to cover 11-20.
            Case 4
                Label34.Visible = True

                Shape39.Visible = False
                Shape40.Visible = False
                Shape41.Visible = False
                Shape42.Visible = False
                Shape43.Visible = False

                Shape14.Visible = False
                Shape15.Visible = False
                Shape16.Visible = False
                Shape17.Visible = False
                Shape18.Visible = False

                Label12.Visible = False
                Label13.Visible = False
                Label14.Visible = False
                Label15.Visible = False
                Label16.Visible = False

                Label17.Text = "11"
                Label18.Text = "12"
                Label19.Text = "13"
                Label20.Text = "14"
                Label21.Text = "15"
                Label22.Text = "16"
                Label23.Text = "17"
                Label24.Text = "18"
                Label25.Text = "19"
                Label26.Text = "20"

            ' Layout 5 hides G2, so G3-G5 shift back by five to cover 6-20.
            Case 5
                Label33.Visible = True

                Shape9.Visible = False
                Shape10.Visible = False
                Shape11.Visible = False
                Shape12.Visible = False
                Shape13.Visible = False

                Shape34.Visible = False
                Shape35.Visible = False
                Shape36.Visible = False
                Shape37.Visible = False
                Shape38.Visible = False

                Label7.Visible = False
                Label8.Visible = False
                Label9.Visible = False
                Label10.Visible = False
                Label11.Visible = False

                Label12.Text = "6"
                Label13.Text = "7"
                Label14.Text = "8"
                Label15.Text = "9"
                Label16.Text = "10"
                Label17.Text = "11"
                Label18.Text = "12"
                Label19.Text = "13"
                Label20.Text = "14"
                Label21.Text = "15"
                Label22.Text = "16"
                Label23.Text = "17"
                Label24.Text = "18"
                Label25.Text = "19"
                Label26.Text = "20"

            ' Layout 6 hides G1, the first group, so every later group shifts back by five. G2
            ' becomes 1-5 and G6 keeps 21-25.
            Case 6
                Label32.Visible = True

                Shape1.Visible = False
                Shape5.Visible = False
                Shape6.Visible = False
                Shape7.Visible = False
                Shape8.Visible = False

                Shape29.Visible = False
                Shape30.Visible = False
                Shape31.Visible = False
                Shape32.Visible = False
                Shape33.Visible = False

                Label2.Visible = False
                Label3.Visible = False
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False

                ' Every label from G2 to G5 is rewritten here, because the defaults set earlier
                ' assumed G1 holds 1-5.
                Label7.Text = "1"
                Label8.Text = "2"
                Label9.Text = "3"
                Label10.Text = "4"
                Label11.Text = "5"
                Label12.Text = "6"
                Label13.Text = "7"
                Label14.Text = "8"
                Label15.Text = "9"
                Label16.Text = "10"
                Label17.Text = "11"
                Label18.Text = "12"
                Label19.Text = "13"
                Label20.Text = "14"
                Label21.Text = "15"
                Label22.Text = "16"
                Label23.Text = "17"
                Label24.Text = "18"
                Label25.Text = "19"
                Label26.Text = "20"
        End Select

        ' The data fill runs only when the table has at least one row and appo1 equals one of the
        ' three listed nome_disciplina entries. Otherwise the slots keep the sequence numbers set
        ' above. Because And does not short-circuit, all three array entries are indexed even when
        ' the table is empty.
        If dt_appoggio_report.Rows.Count > 0 And (appo1 = nome_disciplina(0) Or appo1 = nome_disciplina(9) Or appo1 = nome_disciplina(15)) Then

            Dim series_report_appo As String = ""
            Dim nome_colonna As String = ""
            ' Builds one string from the first row's piattello1 to piattello25 columns in column
            ' order. Null columns and columns holding "-" are skipped, so later values move
            ' forward. For example, with piattello1 = "1", piattello2 = "-" and piattello3 = "0",
            ' the string starts "10", and position 2 holds piattello3's value.
            For i As Integer = 1 To 25
                nome_colonna = "piattello" & i

                ' Null cells are skipped before the text comparison below, so the comparison is
                ' only made on non-null values.
                If IsDBNull(dt_appoggio_report.Rows(0)(nome_colonna)) = False Then

                    ' Each kept value is appended whole, so a value longer than one character
                    ' takes up several positions of the string. The Mid calls below read one
                    ' character per position.
                    If dt_appoggio_report.Rows(0)(nome_colonna) <> "-" Then
                        series_report_appo = series_report_appo & dt_appoggio_report.Rows(0)(nome_colonna)
                    End If
                End If
            Next

            ' Positions 1-25 of the string are spread over the 25 visible slots. The fill starts
            ' at the group just after the hidden one and wraps round from G6 to G1. If the string
            ' is shorter than a position, Mid returns an empty string, so the trailing slots come
            ' out blank.
            Select Case contatore_statino
                ' Layout 1 hides G6, so the fill wraps straight to G1 and runs through G5 with
                ' positions 1-25. This matches the sequence numbers shown for this layout.
                Case 1
                    Label2.Text = Mid(series_report_appo, 1, 1)
                    Label3.Text = Mid(series_report_appo, 2, 1)
                    Label4.Text = Mid(series_report_appo, 3, 1)
                    Label5.Text = Mid(series_report_appo, 4, 1)
                    Label6.Text = Mid(series_report_appo, 5, 1)

                    Label7.Text = Mid(series_report_appo, 6, 1)
                    Label8.Text = Mid(series_report_appo, 7, 1)
                    Label9.Text = Mid(series_report_appo, 8, 1)
                    Label10.Text = Mid(series_report_appo, 9, 1)
                    Label11.Text = Mid(series_report_appo, 10, 1)

                    Label12.Text = Mid(series_report_appo, 11, 1)
                    Label13.Text = Mid(series_report_appo, 12, 1)
                    Label14.Text = Mid(series_report_appo, 13, 1)
                    Label15.Text = Mid(series_report_appo, 14, 1)
                    Label16.Text = Mid(series_report_appo, 15, 1)

                    Label17.Text = Mid(series_report_appo, 16, 1)
                    Label18.Text = Mid(series_report_appo, 17, 1)
                    Label19.Text = Mid(series_report_appo, 18, 1)
                    Label20.Text = Mid(series_report_appo, 19, 1)
                    Label21.Text = Mid(series_report_appo, 20, 1)

                    Label22.Text = Mid(series_report_appo, 21, 1)
                    Label23.Text = Mid(series_report_appo, 22, 1)
                    Label24.Text = Mid(series_report_appo, 23, 1)
                    Label25.Text = Mid(series_report_appo, 24, 1)
                    Label26.Text = Mid(series_report_appo, 25, 1)


                ' Layout 2 hides G5, so G6 takes positions 1-5 and G1-G4 take 6-25. The data order
                ' therefore differs from the left-to-right numbering set earlier.
                Case 2
                    Label2.Text = Mid(series_report_appo, 6, 1)
                    Label3.Text = Mid(series_report_appo, 7, 1)
                    Label4.Text = Mid(series_report_appo, 8, 1)
                    Label5.Text = Mid(series_report_appo, 9, 1)
                    Label6.Text = Mid(series_report_appo, 10, 1)

                    Label7.Text = Mid(series_report_appo, 11, 1)
                    Label8.Text = Mid(series_report_appo, 12, 1)
                    Label9.Text = Mid(series_report_appo, 13, 1)
                    Label10.Text = Mid(series_report_appo, 14, 1)
                    Label11.Text = Mid(series_report_appo, 15, 1)

                    Label12.Text = Mid(series_report_appo, 16, 1)
                    Label13.Text = Mid(series_report_appo, 17, 1)
                    Label14.Text = Mid(series_report_appo, 18, 1)
                    Label15.Text = Mid(series_report_appo, 19, 1)
                    Label16.Text = Mid(series_report_appo, 20, 1)

                    Label17.Text = Mid(series_report_appo, 21, 1)
                    Label18.Text = Mid(series_report_appo, 22, 1)
                    Label19.Text = Mid(series_report_appo, 23, 1)
                    Label20.Text = Mid(series_report_appo, 24, 1)
                    Label21.Text = Mid(series_report_appo, 25, 1)

                    ' G6 comes first in the wrapped order for this layout, so it gets the opening
                    ' five characters.
                    Label27.Text = Mid(series_report_appo, 1, 1)
                    Label28.Text = Mid(series_report_appo, 2, 1)
                    Label29.Text = Mid(series_report_appo, 3, 1)
                    Label30.Text = Mid(series_report_appo, 4, 1)
                    Label31.Text = Mid(series_report_appo, 5, 1)

                ' Layout 3 hides G4: G5 gets 1-5, G6 gets 6-10, then G1-G3 get 11-25.
                Case 3
                    Label2.Text = Mid(series_report_appo, 11, 1)
                    Label3.Text = Mid(series_report_appo, 12, 1)
                    Label4.Text = Mid(series_report_appo, 13, 1)
                    Label5.Text = Mid(series_report_appo, 14, 1)
                    Label6.Text = Mid(series_report_appo, 15, 1)

                    Label7.Text = Mid(series_report_appo, 16, 1)
                    Label8.Text = Mid(series_report_appo, 17, 1)
                    Label9.Text = Mid(series_report_appo, 18, 1)
                    Label10.Text = Mid(series_report_appo, 19, 1)
                    Label11.Text = Mid(series_report_appo, 20, 1)

                    Label12.Text = Mid(series_report_appo, 21, 1)
                    Label13.Text = Mid(series_report_appo, 22, 1)
                    Label14.Text = Mid(series_report_appo, 23, 1)
                    Label15.Text = Mid(series_report_appo, 24, 1)
                    Label16.Text = Mid(series_report_appo, 25, 1)

                    Label22.Text = Mid(series_report_appo, 1, 1)
                    Label23.Text = Mid(series_report_appo, 2, 1)
                    Label24.Text = Mid(series_report_appo, 3, 1)
                    Label25.Text = Mid(series_report_appo, 4, 1)
                    Label26.Text = Mid(series_report_appo, 5, 1)

                    Label27.Text = Mid(series_report_appo, 6, 1)
                    Label28.Text = Mid(series_report_appo, 7, 1)
                    Label29.Text = Mid(series_report_appo, 8, 1)
                    Label30.Text = Mid(series_report_appo, 9, 1)
                    Label31.Text = Mid(series_report_appo, 10, 1)


                ' Layout 4 hides G3: G4 gets 1-5, G5 gets 6-10, G6 gets 11-15, then G1 and G2 get
                ' 16-25.
                Case 4
                    Label2.Text = Mid(series_report_appo, 16, 1)
                    Label3.Text = Mid(series_report_appo, 17, 1)
                    Label4.Text = Mid(series_report_appo, 18, 1)
                    Label5.Text = Mid(series_report_appo, 19, 1)
                    Label6.Text = Mid(series_report_appo, 20, 1)

                    Label7.Text = Mid(series_report_appo, 21, 1)
                    Label8.Text = Mid(series_report_appo, 22, 1)
                    Label9.Text = Mid(series_report_appo, 23, 1)
                    Label10.Text = Mid(series_report_appo, 24, 1)
                    Label11.Text = Mid(series_report_appo, 25, 1)

                    Label17.Text = Mid(series_report_appo, 1, 1)
                    Label18.Text = Mid(series_report_appo, 2, 1)
                    Label19.Text = Mid(series_report_appo, 3, 1)
                    Label20.Text = Mid(series_report_appo, 4, 1)
                    Label21.Text = Mid(series_report_appo, 5, 1)

                    Label22.Text = Mid(series_report_appo, 6, 1)
                    Label23.Text = Mid(series_report_appo, 7, 1)
                    Label24.Text = Mid(series_report_appo, 8, 1)
                    Label25.Text = Mid(series_report_appo, 9, 1)
                    Label26.Text = Mid(series_report_appo, 10, 1)

                    Label27.Text = Mid(series_report_appo, 11, 1)
                    Label28.Text = Mid(series_report_appo, 12, 1)
                    Label29.Text = Mid(series_report_appo, 13, 1)
                    Label30.Text = Mid(series_report_appo, 14, 1)
                    Label31.Text = Mid(series_report_appo, 15, 1)


                ' Layout 5 hides G2: G3-G6 get 1-20 and G1 gets the last five positions, 21-25.
                Case 5
                    Label2.Text = Mid(series_report_appo, 21, 1)
                    Label3.Text = Mid(series_report_appo, 22, 1)
                    Label4.Text = Mid(series_report_appo, 23, 1)
                    Label5.Text = Mid(series_report_appo, 24, 1)
                    Label6.Text = Mid(series_report_appo, 25, 1)

                    Label12.Text = Mid(series_report_appo, 1, 1)
                    Label13.Text = Mid(series_report_appo, 2, 1)
                    Label14.Text = Mid(series_report_appo, 3, 1)
                    Label15.Text = Mid(series_report_appo, 4, 1)
                    Label16.Text = Mid(series_report_appo, 5, 1)

                    Label17.Text = Mid(series_report_appo, 6, 1)
                    Label18.Text = Mid(series_report_appo, 7, 1)
                    Label19.Text = Mid(series_report_appo, 8, 1)
                    Label20.Text = Mid(series_report_appo, 9, 1)
                    Label21.Text = Mid(series_report_appo, 10, 1)

                    Label22.Text = Mid(series_report_appo, 11, 1)
                    Label23.Text = Mid(series_report_appo, 12, 1)
                    Label24.Text = Mid(series_report_appo, 13, 1)
                    Label25.Text = Mid(series_report_appo, 14, 1)
                    Label26.Text = Mid(series_report_appo, 15, 1)

                    Label27.Text = Mid(series_report_appo, 16, 1)
                    Label28.Text = Mid(series_report_appo, 17, 1)
                    Label29.Text = Mid(series_report_appo, 18, 1)
                    Label30.Text = Mid(series_report_appo, 19, 1)
                    Label31.Text = Mid(series_report_appo, 20, 1)


                ' Layout 6 hides G1, so the fill starts at G2 and runs straight through G6 with
                ' positions 1-25. No wrap is needed. G1's labels, Label2-6, are not written in
                ' this case.
                Case 6
                    Label7.Text = Mid(series_report_appo, 1, 1)
                    Label8.Text = Mid(series_report_appo, 2, 1)
                    Label9.Text = Mid(series_report_appo, 3, 1)
                    Label10.Text = Mid(series_report_appo, 4, 1)
                    Label11.Text = Mid(series_report_appo, 5, 1)

                    Label12.Text = Mid(series_report_appo, 6, 1)
                    Label13.Text = Mid(series_report_appo, 7, 1)
                    Label14.Text = Mid(series_report_appo, 8, 1)
                    Label15.Text = Mid(series_report_appo, 9, 1)
                    Label16.Text = Mid(series_report_appo, 10, 1)

                    Label17.Text = Mid(series_report_appo, 11, 1)
                    Label18.Text = Mid(series_report_appo, 12, 1)
                    Label19.Text = Mid(series_report_appo, 13, 1)
                    Label20.Text = Mid(series_report_appo, 14, 1)
                    Label21.Text = Mid(series_report_appo, 15, 1)

                    Label22.Text = Mid(series_report_appo, 16, 1)
                    Label23.Text = Mid(series_report_appo, 17, 1)
                    Label24.Text = Mid(series_report_appo, 18, 1)
                    Label25.Text = Mid(series_report_appo, 19, 1)
                    Label26.Text = Mid(series_report_appo, 20, 1)

                    Label27.Text = Mid(series_report_appo, 21, 1)
                    Label28.Text = Mid(series_report_appo, 22, 1)
                    Label29.Text = Mid(series_report_appo, 23, 1)
                    Label30.Text = Mid(series_report_appo, 24, 1)
                    Label31.Text = Mid(series_report_appo, 25, 1)


            End Select

        End If

        ' Shape72 is reset to hidden on every format, so it only shows when the flag check below
        ' succeeds for the current counter.
        Shape72.Visible = False

        Dim dt_giudici As DataTable
        ' Reads the giudici column of the tab_gare record whose ID is appo_num. This runs for
        ' every layout, whether or not the slot data was filled.
        dt_giudici = U_OpenDB.GetTable("SELECT giudici FROM tab_gare WHERE ID=" & appo_num)

        If dt_giudici.Rows.Count > 0 Then
            ' The default is six zero characters, one per layout. A null giudici value therefore
            ' leaves Shape72 hidden.
            Dim lettura_flag_giudice As String = "000000"
            If IsDBNull(dt_giudici.Rows(0)("giudici")) = False Then
                lettura_flag_giudice = dt_giudici.Rows(0)("giudici")
            End If

            ' The flag string is only indexed for counters 1-6. Outside that range Shape72 stays
            ' hidden, and the counter is still incremented after this block.
            If contatore_statino > 0 And contatore_statino < 7 Then
                ' Character k of the flag string belongs to layout k. For example, with "010000"
                ' only the second formatted detail shows Shape72. The one-character string is
                ' compared with the number 1, so the character is converted to a number for the
                ' test.
                If Mid(lettura_flag_giudice, contatore_statino, 1) = 1 Then
                    Shape72.Visible = True
                End If
            End If

        End If
        '***** fine getione giudice

        contatore_statino = contatore_statino + 1

    End Sub

End Class
