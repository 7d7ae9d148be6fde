''' <summary>
''' Lays out and fills a printed section report for one competition, with one detail record per
''' field and battery. ReportStart runs once, before any section is formatted. It uses the
''' discipline in appo1 and the flags appo2 and appo_num5 to choose a layout for the header's score
''' boxes, creates the matching sub-report and attaches it to StatinoSubRep. It also fills the
''' header and footer with localized captions and with club, federation and sponsor images.
''' Detail1_Format then runs for each record: it writes the start time and field captions, selects
''' that field and battery's rows from dt_ep_nomi_statini, fills empty positions 1 to 6 when the
''' competition is not compact, and binds the rows to the sub-report chosen earlier.
''' </summary>
Public Class Statino
    ''' <summary>
    ''' These are cached sub-reports, one per layout. Each starts as Nothing and is created at most
    ''' once per Statino instance, the first time ReportStart picks that layout. A single
    ''' ReportStart attaches one of them to StatinoSubRep, and Detail1_Format then rebinds that same
    ''' instance for every record.
    ''' </summary>
    Dim _StatinoSubReport25 As Statino_25 = Nothing
    Dim _StatinoSubReportCompak As Statino_Compak = Nothing
    Dim _StatinoSubReportskeet As statino_skeet = Nothing
    Dim _StatinoSubReportskeet_F As statino_skeet_F = Nothing
    Dim _StatinoSubReportDT As Statino_30 = Nothing
    Dim _StatinoSubReportdt_F As statino_dt_F = Nothing
    Dim _StatinoSubReporttrap_F As statino_trap_F = Nothing

    ''' <summary>
    ''' This typed table is cleared at the start of each Detail1_Format. It becomes the sub-report's
    ''' DataSource when no rows match the record's field and battery, so the sub-report shows no
    ''' rows rather than rows from an earlier record.
    ''' </summary>
    Public dt_Statinosubreport As New DataSet_mp.tab_sub_statinoDataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Positions and sizes are in report inches, which is why group 1's width below divides
    ''' centimetres by 2.54. Every header box shares the top 2.091339 and the height 0.22125985.
    ''' Each Case moves, resizes or hides the box pairs Shape2 to Shape10, each with its overlaid
    ''' label. Case values are compared in order, so if two nome_disciplina entries held the same
    ''' text, the earlier Case would win.
    ''' </summary>
    Private Sub Statino_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim appo5 As String

        ' The discipline is copied before the Select. appo1 itself is rewritten further down when
        ' it equals "100", so the layout and the squad field are chosen from the value as it was
        ' on entry.
        appo5 = appo1
        Select Case appo5
            ' The compact layout leaves the boxes up to Shape7 where the designer put them. It
            ' only hides Shape8 to Shape10 and Label22 to Label24, then attaches Statino_Compak.
            Case nome_disciplina(0)
                If _StatinoSubReportCompak Is Nothing Then
                    _StatinoSubReportCompak = New Multi_Pull.Statino_Compak
                    StatinoSubRep.Report = _StatinoSubReportCompak
                End If
                Shape8.Visible = False
                Shape9.Visible = False
                Shape10.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False

            Case nome_disciplina(7) 'skeet

                ' Both sides of And are evaluated. The header-only layout needs appo2 = "F" and
                ' appo_num5 other than 22, so an "F" run with appo_num5 = 22 falls through to the
                ' full skeet layout in the Else.
                If appo2 = "F" And appo_num5 <> 22 Then 'skeet fessa 1P1S oppure 3P

                    If _StatinoSubReportskeet_F Is Nothing Then
                        _StatinoSubReportskeet_F = New Multi_Pull.statino_skeet_F
                        StatinoSubRep.Report = _StatinoSubReportskeet_F
                    End If

                    Label10.Visible = False  'scritta shotter
                    Label11.Visible = False  'scritta serie
                    Shape2.Visible = False  'casellina serie

                    ' Every score box and number label is hidden here, along with the total
                    ' (Label17) and signature (Label18) captions. Only the header's name and date
                    ' fields remain.
                    Shape3.Visible = False
                    Shape4.Visible = False
                    Shape5.Visible = False
                    Shape6.Visible = False
                    Shape7.Visible = False
                    Label12.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False
                    Label20.Visible = False
                    Label17.Visible = False
                    Label18.Visible = False

                    Shape8.Visible = False
                    Label22.Visible = False

                    Shape9.Visible = False
                    Label23.Visible = False

                    Shape10.Visible = False
                    Label24.Visible = False

                    ' The page header is cut to 4.1/6 of its height at this point; for example,
                    ' 1.2 becomes 0.82. The hidden box row sits inside that header.
                    PageHeader1.Height = (PageHeader1.Height / 6) * 4.1

                Else
                    ' In the full skeet layout the boxes sit edge to edge. Each Location equals
                    ' the previous Location plus the previous width, e.g. 2.952756 + 0.5905512 =
                    ' 3.543307. Shape5 and Label15 form the narrow pair, at 0.39370078 wide.
                    If _StatinoSubReportskeet Is Nothing Then
                        _StatinoSubReportskeet = New Multi_Pull.statino_skeet
                        StatinoSubRep.Report = _StatinoSubReportskeet
                    End If

                    Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)

                    Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                    Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                    Shape2.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)
                    Label12.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)

                    Shape3.Location = New System.Drawing.PointF(3.543307, 2.091339)
                    Label13.Location = New System.Drawing.PointF(3.543307, 2.091339)
                    Shape3.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)
                    Label13.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)

                    Shape4.Location = New System.Drawing.PointF(4.133858, 2.091339)
                    Label14.Location = New System.Drawing.PointF(4.133858, 2.091339)
                    Shape4.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)
                    Label14.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)

                    Shape5.Location = New System.Drawing.PointF(4.7244096, 2.091339)
                    Label15.Location = New System.Drawing.PointF(4.7244096, 2.091339)
                    Shape5.Size = New System.Drawing.SizeF(0.39370078, 0.22125985)
                    Label15.Size = New System.Drawing.SizeF(0.39370078, 0.22125985)

                    Shape6.Location = New System.Drawing.PointF(5.11811, 2.091339)
                    Label16.Location = New System.Drawing.PointF(5.11811, 2.091339)
                    Shape6.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)
                    Label16.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)

                    Shape7.Location = New System.Drawing.PointF(5.7086616, 2.091339)
                    Label20.Location = New System.Drawing.PointF(5.7086616, 2.091339)
                    Shape7.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)
                    Label20.Size = New System.Drawing.SizeF(0.5905512, 0.22125985)

                    ' Only positions change for Shape8 to Shape10 and their labels. Their sizes
                    ' and visibility stay as the designer set them.
                    Shape8.Location = New System.Drawing.PointF(6.2992125, 2.091339)
                    Label22.Location = New System.Drawing.PointF(6.2992125, 2.091339)
                    Shape9.Location = New System.Drawing.PointF(6.6929135, 2.091339)
                    Label23.Location = New System.Drawing.PointF(6.6929135, 2.091339)
                    Shape10.Location = New System.Drawing.PointF(7.4803147, 2.091339)
                    Label24.Location = New System.Drawing.PointF(7.4803147, 2.091339)

                    ' The total caption is placed at 7.874016 in every layout that keeps it
                    ' visible.
                    Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)



                End If

            ' Case '25' starts from the fixed layout it shares with DT, trap and the default: five
            ' boxes about 0.984 apart, with Shape7 and later hidden. When dt_appoggio_report has
            ' rows, the positions and widths are then replaced by values derived from that table's
            ' first row.
            Case nome_disciplina(1) '25

                Shape7.Visible = False
                Label20.Visible = False
                Shape8.Visible = False
                Shape9.Visible = False
                Shape10.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False

                Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)

                Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Shape3.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Label13.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Shape4.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Label14.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Shape5.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Label15.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Shape6.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label16.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)

                Shape10.Visible = False
                Label24.Visible = False
                Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)


                Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)


                'spostamento barrette riemolucciate a seconda dei tiri eseguiti
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' Only indexes 1 to 8 are read when drawing. Groups that j reaches past 8 are
                    ' still counted but never appear in the header.
                    Dim cont_pia(80) As Integer
                    For i = 1 To 8
                        cont_pia(i) = 0
                    Next
                    ' Example: twelve one-character values with no separator first fill group 1 to
                    ' 10. The eleventh value finds group 1 full and moves to group 2, giving
                    ' counts 10 and 2. A "-" or DBNull in the first position moves j to 2 before
                    ' anything is counted, so group 1 stays empty and its box is hidden.
                    Dim j As Integer = 1
                    Dim cont_aiut As Integer = 0
                    ' Scan of the first row's piattello1..piattello80 splits the targets into
                    ' groups, of which the first eight are drawn. A value other than "-" adds 1 to
                    ' the current group if it is one character long, or 2 if longer. A "-" or a
                    ' DBNull closes the current group. cont_aiut makes a run of consecutive
                    ' separators advance j only once, and it is reset by the next real value.
                    For i = 1 To 80
                        If Not IsDBNull(dt_appoggio_report.Rows(0).Item("piattello" & i)) Then

                            If dt_appoggio_report.Rows(0).Item("piattello" & i) <> "-" Then
                                ' A group moves on once it holds 10 or more. A two-character
                                ' value that takes it from 9 to 11 also closes it.
                                If cont_pia(j) >= 10 Then
                                    j = j + 1
                                End If
                                cont_aiut = 0
                                ' Len measures the cell's text. Any value longer than one
                                ' character counts as 2 units, however long it is.
                                If Len(dt_appoggio_report.Rows(0).Item("piattello" & i)) = 1 Then
                                    cont_pia(j) += 1
                                Else
                                    cont_pia(j) += 2
                                End If
                            Else
                                'split
                                If cont_aiut = 0 Then
                                    j = j + 1
                                    cont_aiut = 1
                                End If
                            End If
                        Else
                            If cont_aiut = 0 Then

                                j = j + 1
                                cont_aiut = 1
                            End If
                        End If

                    Next
                    ' Each group becomes a box whose left edge is 2.952756 plus 0.19685 times the
                    ' units of all earlier groups, and whose width is 0.19685 per unit. Group 1's
                    ' formula (0.5 × n) / 2.54 gives the same 0.19685 per unit. Example: counts
                    ' 10, 10 and 5 put Shape2 at 2.952756 with width 1.9685, Shape3 at 4.921256
                    ' with width 1.9685, and Shape4 at 6.889756 with width 0.98425.
                    For i = 1 To 8
                        Select Case i
                            Case 1
                                Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                                Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                                If cont_pia(1) > 0 Then
                                    Shape2.Size = New System.Drawing.SizeF(Convert.ToSingle((0.5 * cont_pia(1)) / 2.54), 0.22125985)
                                    Label12.Size = New System.Drawing.SizeF(Convert.ToSingle((0.5 * cont_pia(1)) / 2.54), 0.22125985)
                                Else
                                    ' An empty group is hidden. It adds nothing to the running
                                    ' offset, so the next box starts where the last shown box
                                    ' ends.
                                    Shape2.Visible = False
                                    Label12.Visible = False
                                End If
                            Case 2
                                Shape3.Location = New System.Drawing.PointF(2.952756 + (0.19685 * cont_pia(1)), 2.091339)
                                Label13.Location = New System.Drawing.PointF(2.952756 + (0.19685 * cont_pia(1)), 2.091339)
                                If cont_pia(2) > 0 Then
                                    Shape3.Size = New System.Drawing.SizeF(0.19685 * cont_pia(2), 0.22125985)
                                    Label13.Size = New System.Drawing.SizeF(0.19685 * cont_pia(2), 0.22125985)
                                Else
                                    Shape3.Visible = False
                                    Label13.Visible = False
                                End If
                            Case 3
                                Shape4.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2))), 2.091339)
                                Label14.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2))), 2.091339)
                                If cont_pia(3) > 0 Then
                                    Shape4.Size = New System.Drawing.SizeF(0.19685 * cont_pia(3), 0.22125985)
                                    Label14.Size = New System.Drawing.SizeF(0.19685 * cont_pia(3), 0.22125985)
                                Else
                                    Shape4.Visible = False
                                    Label14.Visible = False
                                End If
                            Case 4
                                Shape5.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3))), 2.091339)
                                Label15.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3))), 2.091339)
                                If cont_pia(4) > 0 Then
                                    Shape5.Size = New System.Drawing.SizeF(0.19685 * cont_pia(4), 0.22125985)
                                    Label15.Size = New System.Drawing.SizeF(0.19685 * cont_pia(4), 0.22125985)
                                Else
                                    Shape5.Visible = False
                                    Label15.Visible = False
                                End If
                            Case 5
                                Shape6.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4))), 2.091339)
                                Label16.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4))), 2.091339)
                                If cont_pia(5) > 0 Then
                                    Shape6.Size = New System.Drawing.SizeF(0.19685 * cont_pia(5), 0.22125985)
                                    Label16.Size = New System.Drawing.SizeF(0.19685 * cont_pia(5), 0.22125985)
                                Else
                                    Shape6.Visible = False
                                    Label16.Visible = False
                                End If
                            Case 6
                                Shape7.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5))), 2.091339)
                                Label20.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5))), 2.091339)
                                If cont_pia(6) > 0 Then
                                    Shape7.Size = New System.Drawing.SizeF(0.19685 * cont_pia(6), 0.22125985)
                                    Label20.Size = New System.Drawing.SizeF(0.19685 * cont_pia(6), 0.22125985)
                                Else
                                    Shape7.Visible = False
                                    Label20.Visible = False
                                End If
                            Case 7
                                Shape8.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5) + cont_pia(6))), 2.091339)
                                Label22.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5) + cont_pia(6))), 2.091339)
                                Label22.Text = "7"
                                ' Shape8 and Label22 were hidden at the start of this Case, so a
                                ' non-empty seventh group has to turn them back on.
                                If cont_pia(7) > 0 Then
                                    Shape8.Size = New System.Drawing.SizeF(0.19685 * cont_pia(7), 0.22125985)
                                    Label22.Size = New System.Drawing.SizeF(0.19685 * cont_pia(7), 0.22125985)
                                    Shape8.Visible = True
                                    Label22.Visible = True
                                Else
                                    Shape8.Visible = False
                                    Label22.Visible = False
                                End If
                            Case 8
                                Shape9.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5) + cont_pia(6) + cont_pia(7))), 2.091339)
                                Label23.Location = New System.Drawing.PointF(2.952756 + (0.19685 * (cont_pia(1) + cont_pia(2) + cont_pia(3) + cont_pia(4) + cont_pia(5) + cont_pia(6) + cont_pia(7))), 2.091339)
                                ' The designer text of Label23 is "4", so it must be overwritten
                                ' with "8". Shape10/Label24 stay hidden because only eight groups
                                ' are drawn.
                                Label23.Text = "8"

                                If cont_pia(8) > 0 Then
                                    Shape9.Size = New System.Drawing.SizeF(0.19685 * cont_pia(8), 0.22125985)
                                    Label23.Size = New System.Drawing.SizeF(0.19685 * cont_pia(8), 0.22125985)
                                    Shape9.Visible = True
                                    Label23.Visible = True
                                Else
                                    Shape9.Visible = False
                                    Label23.Visible = False
                                End If
                        End Select

                    Next
                End If

                ' The sub-report is attached only after the layout work. The same Statino_25
                ' instance also serves trap without the header-only flags and the default case.
                If _StatinoSubReport25 Is Nothing Then
                    _StatinoSubReport25 = New Multi_Pull.Statino_25
                    StatinoSubRep.Report = _StatinoSubReport25
                End If

            ' DT uses the same fixed five-box start as '25'. Unlike skeet and trap, the "F" flag
            ' alone, with no appo_num5 test, selects the header-only layout with statino_dt_F.
            Case nome_disciplina(6) 'DT
                Shape7.Visible = False
                Label20.Visible = False
                Shape8.Visible = False
                Shape9.Visible = False
                Shape10.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False

                Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)

                Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Shape3.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Label13.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Shape4.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Label14.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Shape5.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Label15.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Shape6.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label16.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)

                If appo2 = "F" Then
                    If _StatinoSubReportdt_F Is Nothing Then
                        _StatinoSubReportdt_F = New Multi_Pull.statino_dt_F
                        StatinoSubRep.Report = _StatinoSubReportdt_F
                    End If

                    Label10.Visible = False  'scritta shotter
                    Label11.Visible = False  'scritta serie
                    Shape2.Visible = False  'casellina serie

                    Shape3.Visible = False
                    Shape4.Visible = False
                    Shape5.Visible = False
                    Shape6.Visible = False
                    Shape7.Visible = False
                    Label12.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False
                    Label20.Visible = False
                    Label17.Visible = False
                    Label18.Visible = False

                    Shape8.Visible = False
                    Label22.Visible = False

                    Shape9.Visible = False
                    Label23.Visible = False

                    Shape10.Visible = False
                    Label24.Visible = False

                    PageHeader1.Height = (PageHeader1.Height / 6) * 4.1

                Else
                    ' Non-F DT uses three wide boxes of 1.5748031 placed edge to edge: 2.952756 +
                    ' 1.5748031 = 4.5275591, and adding 1.5748031 again gives 6.1023622. Shape5
                    ' and Shape6 are hidden with their labels, and Shape2/Label12 keep the shared
                    ' start set above.
                    Label15.Visible = False
                    Label16.Visible = False

                    Shape5.Visible = False
                    Shape6.Visible = False
                    Shape2.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)
                    Label12.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)
                    Shape3.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)
                    Label13.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)
                    Shape4.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)
                    Label14.Size = New System.Drawing.SizeF(1.5748031, 0.22125985)

                    Shape3.Location = New System.Drawing.PointF(4.5275593, 2.091339)
                    Label13.Location = New System.Drawing.PointF(4.5275593, 2.091339)
                    Shape4.Location = New System.Drawing.PointF(6.102362, 2.091339)
                    Label14.Location = New System.Drawing.PointF(6.102362, 2.091339)

                    If _StatinoSubReportDT Is Nothing Then
                        _StatinoSubReportDT = New Multi_Pull.Statino_30
                        StatinoSubRep.Report = _StatinoSubReportDT
                    End If
                End If
            ' Trap begins with the same fixed start. The same "F" and appo_num5 <> 22 test used
            ' for skeet then chooses statino_trap_F with the header-only layout; otherwise trap
            ' keeps the five fixed boxes with Statino_25.
            Case nome_disciplina(3) 'trap

                Shape7.Visible = False
                Label20.Visible = False
                Shape8.Visible = False
                Shape9.Visible = False
                Shape10.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False

                Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)

                Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Shape3.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Label13.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Shape4.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Label14.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Shape5.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Label15.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Shape6.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label16.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)
                If appo2 = "F" And appo_num5 <> 22 Then
                    If _StatinoSubReporttrap_F Is Nothing Then
                        _StatinoSubReporttrap_F = New Multi_Pull.statino_trap_F
                        StatinoSubRep.Report = _StatinoSubReporttrap_F
                    End If

                    Label10.Visible = False  'scritta shotter
                    Label11.Visible = False  'scritta serie
                    Shape2.Visible = False  'casellina serie

                    Shape3.Visible = False
                    Shape4.Visible = False
                    Shape5.Visible = False
                    Shape6.Visible = False
                    Shape7.Visible = False
                    Label12.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False
                    Label20.Visible = False
                    Label17.Visible = False
                    Label18.Visible = False

                    Shape8.Visible = False
                    Label22.Visible = False

                    Shape9.Visible = False
                    Label23.Visible = False

                    Shape10.Visible = False
                    Label24.Visible = False

                    ' This is the same 4.1/6 header reduction used by the other header-only
                    ' layouts.
                    PageHeader1.Height = (PageHeader1.Height / 6) * 4.1


                Else
                    If _StatinoSubReport25 Is Nothing Then
                        _StatinoSubReport25 = New Multi_Pull.Statino_25
                        StatinoSubRep.Report = _StatinoSubReport25
                    End If
                End If


            ' Any discipline not matched above gets the fixed five-box layout and the shared
            ' Statino_25 sub-report.
            Case Else

                Shape7.Visible = False
                Label20.Visible = False
                Shape8.Visible = False
                Shape9.Visible = False
                Shape10.Visible = False
                Label22.Visible = False
                Label23.Visible = False
                Label24.Visible = False

                Label11.Location = New System.Drawing.PointF(2.3622, 2.091339)

                Shape2.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Label12.Location = New System.Drawing.PointF(2.952756, 2.091339)
                Shape3.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Label13.Location = New System.Drawing.PointF(3.9379978, 2.091339)
                Shape4.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Label14.Location = New System.Drawing.PointF(4.92126, 2.091339)
                Shape5.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Label15.Location = New System.Drawing.PointF(5.905512, 2.091339)
                Shape6.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label16.Location = New System.Drawing.PointF(6.889764, 2.091339)
                Label17.Location = New System.Drawing.PointF(7.874016, 2.091339)

                If _StatinoSubReport25 Is Nothing Then
                    _StatinoSubReport25 = New Multi_Pull.Statino_25

                    StatinoSubRep.Report = _StatinoSubReport25
                End If

        End Select

        ' Exactly one squad field is visible after this: txtsquadra1 for disciplines 9 and 15, and
        ' txtsquadra2 for everything else. The test reads appo1 before the "100" replacement
        ' below.
        If appo1 = Multi_Pull.nome_disciplina(9) Or appo1 = Multi_Pull.nome_disciplina(15) Then
            txtsquadra1.Visible = True
            txtsquadra2.Visible = False
        Else
            txtsquadra2.Visible = True
            txtsquadra1.Visible = False
        End If

        ' Header and footer controls are fetched by section name and control name. The New
        ' instance on each Dim is replaced straight away by the result of the lookup.
        Dim pic As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic = CType(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim lab1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab1 = CType(Me.Sections("PageHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim percorso_file As String
        Dim intestazione As String
        ' A discipline of "100" is replaced by vg_discipline_atene before the logo is chosen.
        ' appo1 is not declared in this handler, so the new value remains after ReportStart ends.
        If appo1 = "100" Then
            appo1 = vg_discipline_atene
        End If

        ' scelta_logo_stampa returns a file path for the discipline. An empty string hides the
        ' header picture; any other value is loaded as a Bitmap exactly as returned.
        percorso_file = scelta_logo_stampa(appo1)
        If percorso_file = "" Then
            pic.Visible = False
        Else
            pic.Image = New Bitmap(percorso_file)

        End If

        ' The header text built by scelta_intestazione_stampa becomes the caption of Label1.
        intestazione = scelta_intestazione_stampa()
        lab1.Text = intestazione

        'logo federazione
        Dim logo_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The federation logo, club logo, sponsor images and footer image all follow one rule. A
        ' picture is shown and loaded only when File.Exists finds its path; otherwise it is
        ' hidden, so a missing or empty path never reaches the Bitmap constructor.
        logo_fed = CType(Me.Sections("PageHeader1").Controls("Picture8"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim percorso_logofed As String
        percorso_logofed = vg_club_logo_fed
        If System.IO.File.Exists(percorso_logofed) = True Then
            logo_fed.Visible = True
            logo_fed.Image = New Bitmap(percorso_logofed)
        Else
            logo_fed.Visible = False
        End If

        Dim lab2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab2 = CType(Me.Sections("PageHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Label2 shows the value of appo unchanged.
        lab2.Text = appo

        Dim logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim percorso_logo As String
        percorso_logo = vg_club_logo
        If System.IO.File.Exists(percorso_logo) = True Then
            logo.Visible = True
            logo.Image = New Bitmap(percorso_logo)
        Else
            logo.Visible = False
        End If

        ' With vg_sponsor_all_InOne = 1, the eight separate sponsor pictures are hidden and
        ' sponsor 1's image fills SponsorUnico, stretched to the control's size. Any other value
        ' leaves SponsorUnico as designed and fills the eight separate pictures instead.
        If vg_sponsor_all_InOne = 1 Then
            Me.Picture4.Visible = False
            Me.Picture5.Visible = False
            Me.Picture6.Visible = False
            Me.Picture7.Visible = False
            Me.Picture9.Visible = False
            Me.Picture10.Visible = False
            Me.Picture11.Visible = False
            Me.Picture12.Visible = False

            Dim logo_sponsor1 As String
            logo_sponsor1 = vg_club_sponsor1
            If System.IO.File.Exists(logo_sponsor1) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(logo_sponsor1)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Sponsor paths map to pictures in this order: sponsors 1 to 4 go to Picture4 to
            ' Picture7, sponsor 5 to Picture10, sponsor 6 to Picture11, sponsor 7 to Picture12 and
            ' sponsor 8 to Picture9.
            Dim logo_sponsor1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor1 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor1 As String
            percorso_sponsor1 = vg_club_sponsor1
            If System.IO.File.Exists(percorso_sponsor1) = True Then
                logo_sponsor1.Visible = True
                logo_sponsor1.Image = New Bitmap(percorso_sponsor1)
            Else
                logo_sponsor1.Visible = False
            End If

            Dim logo_sponsor2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor2 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor2 As String
            percorso_sponsor2 = vg_club_sponsor2
            If System.IO.File.Exists(percorso_sponsor2) = True Then
                logo_sponsor2.Visible = True
                logo_sponsor2.Image = New Bitmap(percorso_sponsor2)
            Else
                logo_sponsor2.Visible = False
            End If

            Dim logo_sponsor3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor3 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor3 As String
            percorso_sponsor3 = vg_club_sponsor3
            If System.IO.File.Exists(percorso_sponsor3) = True Then
                logo_sponsor3.Visible = True
                logo_sponsor3.Image = New Bitmap(percorso_sponsor3)
            Else
                logo_sponsor3.Visible = False
            End If

            Dim logo_sponsor4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor4 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor4 As String
            percorso_sponsor4 = vg_club_sponsor4
            If System.IO.File.Exists(percorso_sponsor4) = True Then
                logo_sponsor4.Visible = True
                logo_sponsor4.Image = New Bitmap(percorso_sponsor4)
            Else
                logo_sponsor4.Visible = False
            End If

            Dim logo_sponsor5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor5 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor5 As String
            percorso_sponsor5 = vg_club_sponsor5
            If System.IO.File.Exists(percorso_sponsor5) = True Then
                logo_sponsor5.Visible = True
                logo_sponsor5.Image = New Bitmap(percorso_sponsor5)
            Else
                logo_sponsor5.Visible = False
            End If

            Dim logo_sponsor6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor6 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor6 As String
            percorso_sponsor6 = vg_club_sponsor6
            If System.IO.File.Exists(percorso_sponsor6) = True Then
                logo_sponsor6.Visible = True
                logo_sponsor6.Image = New Bitmap(percorso_sponsor6)
            Else
                logo_sponsor6.Visible = False
            End If

            Dim logo_sponsor7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor7 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor7 As String
            percorso_sponsor7 = vg_club_sponsor7
            If System.IO.File.Exists(percorso_sponsor7) = True Then
                logo_sponsor7.Visible = True
                logo_sponsor7.Image = New Bitmap(percorso_sponsor7)
            Else
                logo_sponsor7.Visible = False
            End If

            Dim logo_sponsor8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            logo_sponsor8 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim percorso_sponsor8 As String
            percorso_sponsor8 = vg_club_sponsor8
            If System.IO.File.Exists(percorso_sponsor8) = True Then
                logo_sponsor8.Visible = True
                logo_sponsor8.Image = New Bitmap(percorso_sponsor8)
            Else
                logo_sponsor8.Visible = False
            End If


        End If


        Dim logo2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo2 = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim percorso_logo2 As String
        ' The footer image path is the application's base directory joined by string concatenation
        ' to a fixed relative path. Path.Combine receives the string already joined.
        percorso_logo2 = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(percorso_logo2) = True Then
            logo2.Visible = True
            logo2.Image = New Bitmap(percorso_logo2)
        Else
            logo2.Visible = False
        End If

        ' The captions fetched here are filled from the localized string resources, so the printed
        ' text follows the resource culture. Captions used as field prefixes get ": " appended.
        Dim lab3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab3 = CType(Me.Sections("PageHeader1").Controls("Label10"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab4 = CType(Me.Sections("PageHeader1").Controls("Label11"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab5 = CType(Me.Sections("PageHeader1").Controls("Label17"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab6 = CType(Me.Sections("PageHeader1").Controls("Label18"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab7 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab7 = CType(Me.Sections("PageHeader1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab8 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab8 = CType(Me.Sections("PageHeader1").Controls("Label5"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab9 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab9 = CType(Me.Sections("PageHeader1").Controls("Label6"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab10 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab10 = CType(Me.Sections("PageHeader1").Controls("Label7"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab11 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab11 = CType(Me.Sections("PageHeader1").Controls("Label8"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lab12 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab12 = CType(Me.Sections("PageFooter1").Controls("Label9"), GrapeCity.ActiveReports.SectionReportModel.Label)

        lab3.Text = Global.Resources.Master.Resources.stringhe.Generic_Tiratori ' "SHOOTER"
        lab4.Text = Global.Resources.Master.Resources.stringhe.intest_qual ' "Qual."
        lab5.Text = Global.Resources.Master.Resources.stringhe.Generic_Totale ' "TOTAL"
        lab6.Text = Global.Resources.Master.Resources.stringhe.Generic_Firma ' "Signature"
        lab7.Text = Global.Resources.Master.Resources.stringhe.Generic_Serie & ": "
        lab8.Text = Global.Resources.Master.Resources.stringhe.Generic_Squadra & ": "
        lab9.Text = Global.Resources.Master.Resources.stringhe.Generic_Data & ": "
        lab10.Text = Global.Resources.Master.Resources.stringhe.Generic_Orario & ": "
        lab11.Text = Global.Resources.Master.Resources.stringhe.intest_p & ": "
        lab12.Text = Global.Resources.Master.Resources.stringhe.Generic_Giudici & ": " ' "REFEREE: "
        ' This is keyed on vg_discipline_atene, not appo1. Detail1_Format sets Label21.Visible
        ' again for every record from timeint, and keeps it hidden for these disciplines.
        If vg_discipline_atene = Multi_Pull.nome_disciplina(9) Or vg_discipline_atene = Multi_Pull.nome_disciplina(15) Then
            Label7.Visible = False
            Label21.Visible = False
        Else
            Label7.Visible = True
            Label21.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' This runs for each detail record before it prints. It reads the record's hidden bound fields
    ''' (field number, battery and start time), writes the visible captions from them, and rebinds
    ''' the sub-report chosen in ReportStart to that record's rows.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As System.EventArgs) Handles Detail1.Format

        'CAMBIO  TRAP VELOCE
        txtn_campo1.Visible = False
        ' txtn_campo1 and txttimeint1 only carry bound values that are read below, and they never
        ' print.
        txttimeint1.Visible = False
        ' Label21 is hidden when the start time is empty or the discipline is 9 or 15. Otherwise
        ' Val parses the text and calcolo_time formats the result. Val stops at the first
        ' non-numeric character, so "930x" reads as 930, and the Double it returns is rounded when
        ' stored in the Integer.
        If txttimeint1.Text = "" Or vg_discipline_atene = Multi_Pull.nome_disciplina(9) Or vg_discipline_atene = Multi_Pull.nome_disciplina(15) Then
            Label21.Visible = False
        Else
            Dim appoo As Integer
            appoo = Val(txttimeint1.Text)
            Dim appooo As String
            appooo = calcolo_time(appoo)
            Me.Label21.Text = appooo
            Label21.Visible = True
        End If

        ' With vg_lett_num = 1 the field number becomes a letter: 1 gives "- A" and 3 gives "- C".
        ' Numbers above 12 run past the string, so Mid returns "" and the label reads "- ". Any
        ' other setting prints the number itself.
        If vg_lett_num = 1 Then
            Dim lettere As String = "ABCDEFGHIJKL"
            Me.Label19.Text = "- " + Mid(lettere, Val(txtn_campo1.Text), 1)
        Else
            Me.Label19.Text = "- " + txtn_campo1.Text
        End If
        Dim intestazione As String

        ' nome_campo receives the field text and appo_num2, and its result becomes the Label3
        ' caption.
        intestazione = nome_campo(txtn_campo1.Text, appo_num2)
        Me.Label3.Text = intestazione 'nome linea di tiro

        ' The table is cleared first so that the fallback source at the end is empty for this
        ' record.
        dt_Statinosubreport.Clear()
        Dim dt_file_rep_ext_mp() As DataRow

        ' The field and battery texts go into the filter unquoted, so both must be numeric. For
        ' example, "3" and "2" give "n_campo =3 AND batteria= 2".
        dt_file_rep_ext_mp = dt_ep_nomi_statini.Select("n_campo =" & txtn_campo1.Text & " AND batteria= " & txtbatteria1.Text)

        ' CopyToDataTable needs at least one row, hence this check. With no match, DataSource is
        ' set to the cleared empty table.
        If dt_file_rep_ext_mp.Length > 0 Then
            ' Copy the selected rows to a DataTable.
            Dim tableDR As DataTable
            Dim dt_appo_pedane As DataTable

            Dim dv As DataView
            Dim dt_compatta_fitasc As DataTable
            Dim gara_compatta_fitasc As Integer = 0

            ' The matching rows are copied into a new table, then sorted by pedana through a
            ' DataView. ToTable returns a separate table in that order, and tableDR keeps the
            ' order Select returned.
            tableDR = dt_file_rep_ext_mp.CopyToDataTable
            dv = tableDR.DefaultView
            dv.Sort = "pedana ASC"
            dt_appo_pedane = dv.ToTable

            ' The competition's compatta_fitasc flag is read from tab_gare using appo_num. A
            ' missing row or a NULL value leaves the flag at 0, which turns on padding.
            dt_compatta_fitasc = GetTable("SELECT compatta_fitasc FROM tab_gare WHERE ID=" & appo_num)
            If dt_compatta_fitasc.Rows.Count > 0 Then
                If Not IsDBNull(dt_compatta_fitasc.Rows(0).Item("compatta_fitasc")) Then
                    gara_compatta_fitasc = dt_compatta_fitasc.Rows(0).Item("compatta_fitasc")
                End If
            End If
            ' With padding on, each pedana from 1 to 6 that has no row gets a placeholder. The
            ' placeholder copies the shared header fields from the first row, prints "-" for name,
            ' nation and category, and sets bib to 0. Example: rows on pedane 1, 2 and 4 get
            ' placeholders for 3, 5 and 6, so positions 1 to 6 all appear. Rows with other pedana
            ' numbers or duplicate numbers are kept as they are.
            If gara_compatta_fitasc = 0 Then
                If dt_appo_pedane.Rows.Count > 0 Then
                    For i = 1 To 6
                        Dim mieirec() As DataRow
                        mieirec = dt_appo_pedane.Select("pedana=" & i)
                        If mieirec.Length = 0 Then
                            'riga di pedana vuota
                            Dim newDataRow0 As DataRow = dt_appo_pedane.NewRow   'crea newriga
                            newDataRow0.Item("n_campo") = dt_appo_pedane.Rows(0).Item("n_campo")
                            newDataRow0.Item("batteria") = dt_appo_pedane.Rows(0).Item("batteria")
                            newDataRow0.Item("desgara") = dt_appo_pedane.Rows(0).Item("desgara")
                            newDataRow0.Item("giorno") = dt_appo_pedane.Rows(0).Item("giorno")
                            newDataRow0.Item("disciplina") = dt_appo_pedane.Rows(0).Item("disciplina")
                            ' The placeholder's squadra comes from the first row's squadravera
                            ' column, not from its squadra column.
                            newDataRow0.Item("squadra") = dt_appo_pedane.Rows(0).Item("squadravera")
                            newDataRow0.Item("serie") = dt_appo_pedane.Rows(0).Item("serie")
                            newDataRow0.Item("pedana") = i
                            newDataRow0.Item("nome") = "-"
                            newDataRow0.Item("naz") = "-"
                            newDataRow0.Item("cat") = "-"
                            newDataRow0.Item("bib") = 0
                            newDataRow0.Item("data") = dt_appo_pedane.Rows(0).Item("data")
                            newDataRow0.Item("timeint") = dt_appo_pedane.Rows(0).Item("timeint")
                            newDataRow0.Item("qualifica") = dt_appo_pedane.Rows(0).Item("qualifica")
                            dt_appo_pedane.Rows.Add(newDataRow0)
                        End If
                    Next
                End If
                ' The padded table is sorted again so that placeholders appended at the end fall
                ' into pedana order. tableDR is then replaced by that sorted copy. Clearing the
                ' old tableDR does not touch dt_appo_pedane, which ToTable had already copied.
                Dim dv2 As DataView
                dv2 = dt_appo_pedane.DefaultView
                dv2.Sort = "pedana ASC"
                tableDR.Clear()
                tableDR = dv2.ToTable
            End If

            ' When compatta_fitasc is nonzero, no padding happens and tableDR is bound in the
            ' order Select returned. contatore_statino is reset to 1 for each record that has
            ' rows, just before the sub-report receives them.
            contatore_statino = 1
            StatinoSubRep.Report.DataSource = tableDR
        Else
            ' With no rows for this field and battery, the sub-report is bound to the empty typed
            ' table and contatore_statino is left unchanged.
            StatinoSubRep.Report.DataSource = dt_Statinosubreport
        End If


    End Sub
End Class
