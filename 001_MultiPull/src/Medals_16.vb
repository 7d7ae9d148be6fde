' Colours a row of labels from the "piattelli" text in the first data row when the report starts:
' each character, read by position, becomes the background of one label, green for 1, red for 0
' and WhiteSmoke for 2. Which labels are shown, which character each label takes and where Label65
' to Label75 sit all depend on which element of nome_disciplina the value appo equals. Element 3
' uses 15 characters on Label61 to Label75. Element 7 uses the same 15 plus a 16th on Label1.
' Elements 5 and 6 share a 30-character layout that alternates between Label2 to Label16 and
' Label61 to Label75. All of this happens in the single ReportStart handler, so the settings hold
' for the whole run.
Imports System.Drawing.Printing
''' <summary>
''' The shown code changes only the Visible, BackColor and Location of Label1 to Label16 and Label61
''' to Label75. It never sets their text, so any text they carry comes from elsewhere.
''' </summary>
Public Class Medals_16
    ''' <summary>
    ''' Runs on the ReportStart event and makes every layout choice in one pass. It reads the data
    ''' source only through Rows(0), so the data source must already be bound and must expose a Rows
    ''' collection and a "piattelli" column when the event fires.
    ''' </summary>
    Private Sub Medals_16_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Only Rows(0) is ever read, so any further rows have no effect on the layout or colours.
        ' With zero rows the Else branch leaves every label with the visibility, colour and
        ' position it already had.
        If Me.DataSource.Rows.Count > 0 Then
            ' Cases are tested in order (3, then 7, then 5 and 6) and only the first match runs.
            ' If appo matches none of them, there is no Case Else and nothing is changed. If two
            ' of these nome_disciplina elements held the same value, the earlier Case would always
            ' win.
            Select Case appo
                ' Layout with 15 marks, all on Label61 to Label75. Label1 and Label2 to Label16
                ' are hidden. Label61 to Label64 keep their current positions, and only Label65 to
                ' Label75 are moved.
                Case nome_disciplina(3)
                    Label1.Visible = False
                    ' All eleven labels sit at Y = 0. Their X values rise in steps of about
                    ' 0.1575, with a double step of about 0.315 before Label66 and before Label71.
                    ' For example, 0.9448819 - 0.62992126 = 0.31496 and 1.1023622 - 0.9448819 =
                    ' 0.15748. The labels therefore form three groups: Label65 alone, Label66 to
                    ' Label70, and Label71 to Label75.
                    Label65.Location = New Drawing.PointF(0.62992126, 0)
                    Label66.Location = New Drawing.PointF(0.9448819, 0)
                    Label67.Location = New Drawing.PointF(1.1023622, 0)
                    Label68.Location = New Drawing.PointF(1.2598425, 0)
                    Label69.Location = New Drawing.PointF(1.4173229, 0)
                    Label70.Location = New Drawing.PointF(1.5748031, 0)
                    Label71.Location = New Drawing.PointF(1.8897638, 0)
                    Label72.Location = New Drawing.PointF(2.047244, 0)
                    Label73.Location = New Drawing.PointF(2.2047243, 0)
                    Label74.Location = New Drawing.PointF(2.3622048, 0)
                    Label75.Location = New Drawing.PointF(2.519685, 0)

                    ' Labels 2 to 16 are hidden explicitly rather than left as they were, because
                    ' the 5/6 layout below makes them visible and this layout must not show them.
                    Label2.Visible = False
                    Label3.Visible = False
                    Label4.Visible = False
                    Label5.Visible = False
                    Label6.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label9.Visible = False
                    Label10.Visible = False
                    Label11.Visible = False
                    Label12.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False

                    ' Mid is one-based and returns one character as a string. Comparing that
                    ' string with an integer converts it to a number, so "1" matches 1. At most
                    ' one of the three tests per position can be true. Any other digit leaves that
                    ' label's colour unchanged. In this case the string must supply at least 15
                    ' characters. Example: "1102..." gives Label61 green, Label62 green, Label63
                    ' red and Label64 WhiteSmoke.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 1 Then Label61.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 0 Then Label61.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 2 Then Label61.BackColor = Color.WhiteSmoke
                    ' In the 15-mark layouts, character position p always colours Label(60 + p):
                    ' position 2 goes to Label62, and so on up to position 15 on Label75.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 1 Then Label62.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 0 Then Label62.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 2 Then Label62.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 1 Then Label63.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 0 Then Label63.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 2 Then Label63.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 1 Then Label64.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 0 Then Label64.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 2 Then Label64.BackColor = Color.WhiteSmoke
                    ' Colouring Label65 after it has been moved is independent of the move.
                    ' Location and BackColor are separate properties, so the two groups of
                    ' statements could run in either order.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 1 Then Label65.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 0 Then Label65.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 2 Then Label65.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 1 Then Label66.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 0 Then Label66.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 2 Then Label66.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 1 Then Label67.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 0 Then Label67.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 2 Then Label67.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 1 Then Label68.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 0 Then Label68.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 2 Then Label68.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 1 Then Label69.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 0 Then Label69.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 2 Then Label69.BackColor = Color.WhiteSmoke
                    ' Position 10 is the first character of the second five-label group (Label66
                    ' to Label70 ends at position 10, Label71 starts at 11). This matches the
                    ' wider X gap placed before Label71.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 1 Then Label70.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 0 Then Label70.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 2 Then Label70.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 1 Then Label71.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 0 Then Label71.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 2 Then Label71.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 1 Then Label72.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 0 Then Label72.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 2 Then Label72.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 1 Then Label73.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 0 Then Label73.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 2 Then Label73.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 1 Then Label74.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 0 Then Label74.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 2 Then Label74.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 1 Then Label75.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 0 Then Label75.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 2 Then Label75.BackColor = Color.WhiteSmoke
                ' Layout with 16 marks. Positions 1 to 15 go to Label61 to Label75, exactly as in
                ' the element-3 case, and position 16 goes to Label1. Unlike the other two
                ' layouts, this branch does not reposition Label65 to Label75, so they keep
                ' whatever Location they already have.
                Case nome_disciplina(7)
                    ' Set to True explicitly because both other layouts hide Label1.
                    Label1.Visible = True
                    ' This repeats the element-3 mapping, Label(60 + p) for position p. A change
                    ' to the colour scheme or the digit codes has to be made in all three cases.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 1 Then Label61.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 0 Then Label61.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 2 Then Label61.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 1 Then Label62.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 0 Then Label62.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 2 Then Label62.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 1 Then Label63.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 0 Then Label63.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 2 Then Label63.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 1 Then Label64.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 0 Then Label64.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 2 Then Label64.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 1 Then Label65.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 0 Then Label65.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 2 Then Label65.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 1 Then Label66.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 0 Then Label66.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 2 Then Label66.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 1 Then Label67.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 0 Then Label67.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 2 Then Label67.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 1 Then Label68.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 0 Then Label68.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 2 Then Label68.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 1 Then Label69.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 0 Then Label69.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 2 Then Label69.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 1 Then Label70.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 0 Then Label70.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 2 Then Label70.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 1 Then Label71.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 0 Then Label71.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 2 Then Label71.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 1 Then Label72.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 0 Then Label72.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 2 Then Label72.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 1 Then Label73.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 0 Then Label73.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 2 Then Label73.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 1 Then Label74.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 0 Then Label74.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 2 Then Label74.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 1 Then Label75.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 0 Then Label75.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 2 Then Label75.BackColor = Color.WhiteSmoke

                    ' The 16th character lands on Label1, so in this case the string must supply
                    ' at least 16 characters. Characters past 16 are ignored.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 1 Then Label1.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 0 Then Label1.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 2 Then Label1.BackColor = Color.WhiteSmoke

                    ' Label2 to Label16 are hidden after the colouring, as in the element-3 case.
                    ' The order has no effect because none of these labels is coloured here.
                    Label2.Visible = False
                    Label3.Visible = False
                    Label4.Visible = False
                    Label5.Visible = False
                    Label6.Visible = False
                    Label7.Visible = False
                    Label8.Visible = False
                    Label9.Visible = False
                    Label10.Visible = False
                    Label11.Visible = False
                    Label12.Visible = False
                    Label13.Visible = False
                    Label14.Visible = False
                    Label15.Visible = False
                    Label16.Visible = False

                ' Elements 5 and 6 share one 30-mark layout. Odd positions go to Label2 to Label16
                ' and even positions to Label61 to Label75, so the two label sets alternate
                ' through the string.
                Case nome_disciplina(5), nome_disciplina(6)
                    ' Hidden here because the 16-mark layout may have been the one that made it
                    ' visible.
                    Label1.Visible = False
                    ' All fifteen of Label2 to Label16 are shown, one for each odd character
                    ' position 1 to 29.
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
                    ' These are the same coordinates as the element-3 layout, so Label65 to
                    ' Label75 sit in identical places in both. Label2 to Label16 and Label61 to
                    ' Label64 keep their existing positions.
                    Label65.Location = New Drawing.PointF(0.62992126, 0)
                    Label66.Location = New Drawing.PointF(0.9448819, 0)
                    Label67.Location = New Drawing.PointF(1.1023622, 0)
                    Label68.Location = New Drawing.PointF(1.2598425, 0)
                    Label69.Location = New Drawing.PointF(1.4173229, 0)
                    Label70.Location = New Drawing.PointF(1.5748031, 0)
                    Label71.Location = New Drawing.PointF(1.8897638, 0)
                    Label72.Location = New Drawing.PointF(2.047244, 0)
                    Label73.Location = New Drawing.PointF(2.2047243, 0)
                    Label74.Location = New Drawing.PointF(2.3622048, 0)
                    Label75.Location = New Drawing.PointF(2.519685, 0)

                    ' Odd position p maps to Label((p + 1) / 2 + 1). Position 1 goes to Label2,
                    ' position 9 to (9 + 1) / 2 + 1 = 6, that is Label6, and position 29 to
                    ' Label16.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 1 Then Label2.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 0 Then Label2.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 1, 1) = 2 Then Label2.BackColor = Color.WhiteSmoke
                    ' Even position p maps to Label(60 + p / 2). Position 2 goes to Label61,
                    ' position 12 to 60 + 6 = 66, that is Label66, and position 30 to Label75.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 1 Then Label61.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 0 Then Label61.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 2, 1) = 2 Then Label61.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 1 Then Label3.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 0 Then Label3.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 3, 1) = 2 Then Label3.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 1 Then Label62.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 0 Then Label62.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 4, 1) = 2 Then Label62.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 1 Then Label4.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 0 Then Label4.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 5, 1) = 2 Then Label4.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 1 Then Label63.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 0 Then Label63.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 6, 1) = 2 Then Label63.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 1 Then Label5.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 0 Then Label5.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 7, 1) = 2 Then Label5.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 1 Then Label64.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 0 Then Label64.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 8, 1) = 2 Then Label64.BackColor = Color.WhiteSmoke
                    ' Position 9 → Label6 and position 10 → Label65. Each pair of consecutive
                    ' characters fills one label from each set.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 1 Then Label6.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 0 Then Label6.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 9, 1) = 2 Then Label6.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 1 Then Label65.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 0 Then Label65.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 10, 1) = 2 Then Label65.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 1 Then Label7.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 0 Then Label7.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 11, 1) = 2 Then Label7.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 1 Then Label66.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 0 Then Label66.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 12, 1) = 2 Then Label66.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 1 Then Label8.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 0 Then Label8.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 13, 1) = 2 Then Label8.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 1 Then Label67.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 0 Then Label67.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 14, 1) = 2 Then Label67.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 1 Then Label9.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 0 Then Label9.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 15, 1) = 2 Then Label9.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 1 Then Label68.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 0 Then Label68.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 16, 1) = 2 Then Label68.BackColor = Color.WhiteSmoke
                    ' Position 17 → (17 + 1) / 2 + 1 = 10, so it colours Label10. The next line's
                    ' position 18 → 60 + 9 = 69, so it colours Label69.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 17, 1) = 1 Then Label10.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 17, 1) = 0 Then Label10.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 17, 1) = 2 Then Label10.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 18, 1) = 1 Then Label69.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 18, 1) = 0 Then Label69.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 18, 1) = 2 Then Label69.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 19, 1) = 1 Then Label11.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 19, 1) = 0 Then Label11.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 19, 1) = 2 Then Label11.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 20, 1) = 1 Then Label70.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 20, 1) = 0 Then Label70.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 20, 1) = 2 Then Label70.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 21, 1) = 1 Then Label12.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 21, 1) = 0 Then Label12.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 21, 1) = 2 Then Label12.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 22, 1) = 1 Then Label71.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 22, 1) = 0 Then Label71.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 22, 1) = 2 Then Label71.BackColor = Color.WhiteSmoke
                    ' The same code rule applies here as in every branch: 1 green, 0 red, 2
                    ' WhiteSmoke, any other digit leaves the colour unchanged.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 23, 1) = 1 Then Label13.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 23, 1) = 0 Then Label13.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 23, 1) = 2 Then Label13.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 24, 1) = 1 Then Label72.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 24, 1) = 0 Then Label72.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 24, 1) = 2 Then Label72.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 25, 1) = 1 Then Label14.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 25, 1) = 0 Then Label14.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 25, 1) = 2 Then Label14.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 26, 1) = 1 Then Label73.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 26, 1) = 0 Then Label73.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 26, 1) = 2 Then Label73.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 27, 1) = 1 Then Label15.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 27, 1) = 0 Then Label15.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 27, 1) = 2 Then Label15.BackColor = Color.WhiteSmoke
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 28, 1) = 1 Then Label74.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 28, 1) = 0 Then Label74.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 28, 1) = 2 Then Label74.BackColor = Color.WhiteSmoke
                    ' Position 29 is the last odd position and the last of Label2 to Label16 to be
                    ' coloured.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 29, 1) = 1 Then Label16.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 29, 1) = 0 Then Label16.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 29, 1) = 2 Then Label16.BackColor = Color.WhiteSmoke
                    ' Position 30 is the highest position read in any case, so this layout needs
                    ' the string to supply at least 30 characters. Characters past 30 are ignored.
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 30, 1) = 1 Then Label75.BackColor = Color.Green
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 30, 1) = 0 Then Label75.BackColor = Color.Red
                    If Mid(Me.DataSource.Rows(0)("piattelli"), 30, 1) = 2 Then Label75.BackColor = Color.WhiteSmoke


            End Select
        Else
            ' Leaves the handler without touching any label, so an empty data source prints with
            ' whatever visibility, colours and positions the labels already had.
            Exit Sub

        End If
    End Sub
End Class
