' Converts a generic ranking model (a header, columns, and rows of typed cells) into one of three
' outputs: a SelviRa web request, a filled DataGridView, or an ActiveReports section report.
' toUwpModel instead restyles the model itself. All four converters first run
' overrideFontColorForFullScore on the caller's model, and the web and UWP paths also run
' removePremi, so the input is changed in place. Row backgrounds come from the two BgColorForPos
' helpers, keyed by a running count of rows whose ColumnId 1 cell parses as an integer. The report
' builder creates per-column controls named T, P and F plus the column id, which
' GenericRankingAReport_FetchData later finds by name while walking the row enumerator stored on
' the report.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReport
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Multi_Pull.RankingModelUWP.generic

Public Class RankingModelConverter
    ''' <summary>
    ''' Shared logger used by the catch blocks that record their exception; the colour helpers
    ''' swallow theirs without logging.
    ''' </summary>
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(RankingModelConverter))


    ''' <summary>
    ''' Builds the web request from the model. Before copying, the model itself is altered: the
    ''' prize column is removed when configured, full-score cells are recoloured and bolded, and
    ''' zeros in the rank column are blanked. The caller sees those changes afterwards. Cell text is
    ''' copied as is, and headers are translated only through the intest_serie lookup.
    ''' </summary>
    Public Shared Function toWebModel(ByVal uwpmodel As RankingModelUWP.generic.LiveRankingGenericRequest,
                                      ByVal idgara As Integer,
                                      ByVal tipo_classifica As String,
                                      ByVal numero_piattelli As String,
                                      ByVal decodeCampo As Boolean) As SelviRa.LiveRankingGenericRequest
        ' Created before the Try, so an exception still returns this object, possibly with the
        ' header and columns set but rowsSet never assigned.
        Dim result As New SelviRa.LiveRankingGenericRequest

        Try


            'prepare data to start updating
            Dim current_webHeader As New SelviRa.HeaderSection
            ' Columns and rows are gathered in lists and only turned into arrays on the result
            ' once each loop has finished.
            Dim thisColumnSet As New List(Of SelviRa.Column)
            Dim thisRowSet As New List(Of SelviRa.Row)

            '1 Remove all Premio column

            removePremi(uwpmodel)

            '2 Apply Override full score

            overrideFontColorForFullScore(uwpmodel, numero_piattelli)

            '2.a assign header parametes
            With current_webHeader
                .descrizione = uwpmodel.Header.gruppo
                .gara = idgara
                ' Example: tipo_classifica "T" with header nome "X" gives "T:X".
                .nome = tipo_classifica + ":" + uwpmodel.Header.nome
            End With
            result.header = current_webHeader
            '3.a assign columns
            For Each uwpColumn As RankingModelUWP.generic.Column In uwpmodel.ColumsSet
                Dim temp_col As New SelviRa.Column
                With temp_col
                    ' getWebColor drops the first three characters and prefixes '#', so a stored
                    ' "#FF2080C0" becomes "#2080C0"; empty or short colours become an empty
                    ' string.
                    .bgcolor = getWebColor(uwpColumn.Bgcolor)
                    .fgcolor = getWebColor(uwpColumn.Fgcolor)
                    .fontsize = uwpColumn.Size
                    .size = uwpColumn.Lunghezza_dgv
                    ' Captions starting with intest_serie are replaced by a name looked up with
                    ' idgara only when decodeCampo is set; every other caption is passed through
                    ' untranslated, unlike toDgv and the report, which use resource lookups.
                    If decodeCampo AndAlso uwpColumn.Text.StartsWith("intest_serie") Then
                        .text = GestioneClassifiche.getNomeCampoFromIntestSerie(idgara, uwpColumn.Text, 3)
                    Else
                        .text = uwpColumn.Text
                    End If
                    .id = uwpColumn.Id
                    .fontvariant = uwpColumn.Fontvariant
                End With
                thisColumnSet.Add(temp_col)
            Next
            result.columsSet = thisColumnSet.ToArray

            '3.b assign rows
            'conto i partecipanti,
            Dim counter As Integer = 0
            For Each uwpRow As RankingModelUWP.generic.Row In uwpmodel.RowsSet
                Dim posString = uwpRow.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                Dim pos As Integer
                If (posString IsNot Nothing) Then
                    If (Integer.TryParse(posString.Text, pos)) Then
                        counter += 1
                    End If
                End If


                Dim temp_row As New SelviRa.Row
                Dim Rowdata As New List(Of SelviRa.RowData)

                With temp_row
                    ' Web row ids are one-based. The parity argument uses the same shifted id, so
                    ' model Id 0 gives pair 1 and Id 1 gives pair 0, alternating the two header
                    ' alternative colours.
                    .id = uwpRow.Id + 1
                    ' blackAndWihte 0 keeps the header's own colours, and UniqueList False lets
                    ' positions 1 to 6 use their dedicated colours.
                    .bgcolor = getWebBgColorForPos(posString, uwpmodel.Header, (uwpRow.Id + 1) Mod 2, 0, counter, False)
                End With
                'enumerate rowdata
                For Each uwpRowdata As RankingModelUWP.generic.RowData In uwpRow.RowDataSet
                    Dim temp_RowData As New SelviRa.RowData
                    With temp_RowData
                        .bgcolor = getWebColor(uwpRowdata.Bgcolor)
                        .fgcolor = getWebColor(uwpRowdata.Fgcolor)
                        .columnId = uwpRowdata.ColumnId
                        .dataType = uwpRowdata.DataType
                        ' For tipo_classifica "T", every cell of a row whose column 1 is a nonzero
                        ' integer is bold, overriding the model's font variant; other rows and
                        ' other ranking types keep the variant from the model.
                        If (tipo_classifica = "T") Then
                            Dim pos2 As Integer
                            If posString IsNot Nothing AndAlso Integer.TryParse(posString.Text, pos2) AndAlso posString.Text <> "0" Then
                                .fontvariant = "Bold"
                            Else
                                .fontvariant = uwpRowdata.Fontvariant
                            End If
                        Else
                            .fontvariant = uwpRowdata.Fontvariant
                        End If
                        .text = uwpRowdata.Text

                    End With
                    Rowdata.Add(temp_RowData)
                Next

                temp_row.RowDataSet = Rowdata.ToArray
                thisRowSet.Add(temp_row)
            Next

            result.rowsSet = thisRowSet.ToArray

        Catch ex As Exception
            log.Error(ex)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Edits the model in place in two independent passes, each in its own Try so a failure in the
    ''' first (for example a column whose Mapping is Nothing) still lets the second run. The first
    ''' pass marks full-score cells: in every column whose Mapping starts with "serie" in any case,
    ''' a cell whose text equals numero_piattelli gets a fixed foreground colour and bold. The
    ''' second pass blanks the text "0" in columns mapped to "rank".
    ''' </summary>
    Private Shared Sub overrideFontColorForFullScore(ByRef uwpModel As LiveRankingGenericRequest, ByVal numero_piattelli As String)
        ' This is the model's own row list, not a copy, so the edits below land directly in the
        ' caller's cells.
        Dim rowToCoLor As List(Of RankingModelUWP.generic.Row) = uwpModel.RowsSet

        Try
            'traslate numero_piattelliin uwp model fontcolor
            'search map serie
            Dim listOfIndexcolumSerie As List(Of Integer) = (From serie In uwpModel.ColumsSet
                                                             Where serie.Mapping.StartsWith("serie", StringComparison.InvariantCultureIgnoreCase)
                                                             Select serie.Id).ToList
            listOfIndexcolumSerie.ForEach(Sub(s)
                                              'search for rowindex
                                              rowToCoLor.ForEach(Sub(r)
                                                                     ' Only the first cell with this ColumnId in a row is
                                                                     ' touched; a row lacking the column is skipped.
                                                                     Dim cellToColor As RankingModelUWP.generic.RowData = r.RowDataSet.Where(Function(c) c.ColumnId = s).FirstOrDefault
                                                                     If (cellToColor IsNot Nothing) Then
                                                                         ' Plain string comparison: with numero_piattelli
                                                                         ' "25", a cell "25" matches but "25.0" or " 25" do
                                                                         ' not.
                                                                         If (cellToColor.Text = numero_piattelli) Then
                                                                             cellToColor.Fgcolor = "#FFFF2800"
                                                                             cellToColor.Fontvariant = "Bold"
                                                                         End If
                                                                     End If
                                                                 End Sub)

                                          End Sub)

        Catch ex As Exception
            log.Error(ex)
        End Try
        Try
            Dim listOfIndexcolumPos As List(Of Integer) = (From serie In uwpModel.ColumsSet
                                                           Where serie.Mapping.Equals("rank", StringComparison.InvariantCultureIgnoreCase)
                                                           Select serie.Id).ToList
            listOfIndexcolumPos.ForEach(Sub(s)
                                            'search for rowindex
                                            rowToCoLor.ForEach(Sub(r)
                                                                   Dim cellToColor As RankingModelUWP.generic.RowData = r.RowDataSet.Where(Function(c) c.ColumnId = s).FirstOrDefault
                                                                   If (cellToColor IsNot Nothing) Then
                                                                       ' Once blanked, such a cell no longer parses as an
                                                                       ' integer. If the rank column is ColumnId 1, that
                                                                       ' row stops counting as ranked in the converter code
                                                                       ' that runs afterwards.
                                                                       If (cellToColor.Text = "0") Then
                                                                           cellToColor.Text = ""
                                                                       End If
                                                                   End If

                                                               End Sub)


                                        End Sub)

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a stored colour string into the web form by dropping its first three characters and
    ''' prefixing '#'. Example: "#FF2080C0" has length 9, which is above 4, so Substring(3) is
    ''' "2080C0" and the result is "#2080C0". Null, whitespace or strings of four characters or
    ''' fewer give an empty string, and any exception is swallowed with the same result.
    ''' </summary>
    Private Shared Function getWebColor(ByVal uwpColor As String) As String
        Dim result As String = ""

        Try


            If Not String.IsNullOrWhiteSpace(uwpColor) AndAlso uwpColor.Length > 4 Then
                result = "#" + uwpColor.Substring(3)
            Else
                result = ""
            End If
        Catch ex As Exception

        End Try

        Return result
    End Function

    ''' <summary>
    ''' Chooses a row background in web '#' form. It returns an empty string unless Columun0Data
    ''' exists and parses as a nonzero integer. rowId is the running position: 1 to 6 select header
    ''' RDBgcolorPos1 to 6. Any other position, a missing or too-short header colour, or UniqueList
    ''' falls back to RDBgcolorAlternative1 when pair is 0, otherwise Alternative2. With
    ''' blackAndWihte 1, fixed greys replace the header colours: grigioChiaro for positions 1 to 3,
    ''' grigioScuro for 4 to 6 and Alternative1, and empty for Alternative2.
    ''' </summary>
    Private Shared Function getWebBgColorForPos(ByRef Columun0Data As RankingModelUWP.generic.RowData,
                                                ByRef headerSect As RankingModelUWP.generic.HeaderSection,
                                                ByVal pair As Integer,
                                                ByVal blackAndWihte As Integer,
                                                ByVal rowId As Integer,
                                                Optional UniqueList As Boolean = False) As String
        Dim result As String = ""
        Dim grigioChiaro As String = "#FFE6E6E6"
        Dim grigioScuro As String = "#FFF2F2F2"

        Try


            ' A column 1 text of "0" is rejected even though it parses, so such rows get no colour
            ' at all, not even the alternating one.
            Dim intResult As Integer
            If Columun0Data IsNot Nothing AndAlso Integer.TryParse(Columun0Data.Text, intResult) AndAlso Columun0Data.Text <> "0" Then
                'select bgcolor for ros position
                Select Case rowId
                    Case 1
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos1) AndAlso headerSect.RDBgcolorPos1.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioChiaro
                            Else
                                result = "#" + headerSect.RDBgcolorPos1.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Case 2
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos2) AndAlso headerSect.RDBgcolorPos2.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioChiaro
                            Else
                                result = "#" + headerSect.RDBgcolorPos2.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Case 3
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos3) AndAlso headerSect.RDBgcolorPos3.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioChiaro
                            Else
                                result = "#" + headerSect.RDBgcolorPos3.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Case 4
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos4) AndAlso headerSect.RDBgcolorPos4.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioScuro
                            Else
                                result = "#" + headerSect.RDBgcolorPos4.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Case 5
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos5) AndAlso headerSect.RDBgcolorPos5.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioScuro
                            Else
                                result = "#" + headerSect.RDBgcolorPos5.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Case 6
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos6) AndAlso headerSect.RDBgcolorPos6.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioScuro
                            Else
                                result = "#" + headerSect.RDBgcolorPos6.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                End Select
                ' UniqueList discards any position colour, so every ranked row gets only the
                ' alternating colour.
                If UniqueList Then result = ""
                ' Reached when no position colour applied: rowId outside 1 to 6, a header colour
                ' missing or four characters or shorter, or UniqueList set.
                If result = "" Then

                    ' Callers pass (Id + 1) Mod 2, so rows with an even model Id use Alternative2
                    ' and odd ones Alternative1.
                    If (pair = 0) Then
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorAlternative1) AndAlso headerSect.RDBgcolorAlternative1.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = grigioScuro
                            Else
                                result = "#" + headerSect.RDBgcolorAlternative1.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    Else
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorAlternative2) AndAlso headerSect.RDBgcolorAlternative2.Length > 4 Then
                            If (blackAndWihte = 1) Then
                                result = ""
                            Else
                                result = "#" + headerSect.RDBgcolorAlternative2.Substring(3)
                            End If
                        Else
                            result = ""
                        End If
                    End If
                End If
            End If

        Catch ex As Exception

        End Try
        ' An exception such as a null headerSect is swallowed above, and the colour chosen before
        ' it, normally empty, is returned.
        Return result
    End Function
    ''' <summary>
    ''' Applies the same selection as getWebBgColorForPos, but for colours kept in the model. Header
    ''' strings are returned unchanged with no '#' conversion, grayScale is a Boolean, and there is
    ''' no UniqueList option. A column 1 value of "0" is accepted because only a successful integer
    ''' parse is required.
    ''' </summary>
    Private Shared Function getUwpBgColorForPos(ByRef Columun0Data As RankingModelUWP.generic.RowData,
                                                ByRef headerSect As RankingModelUWP.generic.HeaderSection,
                                                ByVal pair As Integer,
                                                ByVal rowId As Integer,
                                                Optional grayScale As Boolean = False) As String
        Dim result As String = ""
        Dim grigioChiaro As String = "#FFE6E6E6"
        Dim grigioScuro As String = "#FFF2F2F2"

        Try


            Dim intResult As Integer
            ' Example: column 1 "0" with rowId 3 and RDBgcolorPos3 "#FF445566" returns "#FF445566"
            ' unchanged.
            If Columun0Data IsNot Nothing AndAlso Integer.TryParse(Columun0Data.Text, intResult) Then
                'select bgcolor for ros position
                Select Case rowId
                    Case 1
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos1) AndAlso headerSect.RDBgcolorPos1.Length > 4 Then
                            If (grayScale) Then
                                result = grigioChiaro
                            Else
                                result = headerSect.RDBgcolorPos1
                            End If
                        Else
                            result = ""
                        End If
                    Case 2
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos2) AndAlso headerSect.RDBgcolorPos2.Length > 4 Then
                            If (grayScale) Then
                                result = grigioChiaro
                            Else
                                result = headerSect.RDBgcolorPos2
                            End If
                        Else
                            result = ""
                        End If
                    Case 3
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos3) AndAlso headerSect.RDBgcolorPos3.Length > 4 Then
                            If (grayScale) Then
                                result = grigioChiaro
                            Else
                                result = headerSect.RDBgcolorPos3
                            End If
                        Else
                            result = ""
                        End If
                    Case 4
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos4) AndAlso headerSect.RDBgcolorPos4.Length > 4 Then
                            If (grayScale) Then
                                result = grigioScuro
                            Else
                                result = headerSect.RDBgcolorPos4
                            End If
                        Else
                            result = ""
                        End If
                    Case 5
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos5) AndAlso headerSect.RDBgcolorPos5.Length > 4 Then
                            If (grayScale) Then
                                result = grigioScuro
                            Else
                                result = headerSect.RDBgcolorPos5
                            End If
                        Else
                            result = ""
                        End If
                    Case 6
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorPos6) AndAlso headerSect.RDBgcolorPos6.Length > 4 Then
                            If (grayScale) Then
                                result = grigioScuro
                            Else
                                result = headerSect.RDBgcolorPos6
                            End If
                        Else
                            result = ""
                        End If
                End Select
                ' Same fallback as the web version: the alternative colours chosen by pair when no
                ' position colour applied.
                If result = "" Then

                    If (pair = 0) Then
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorAlternative1) AndAlso headerSect.RDBgcolorAlternative1.Length > 4 Then
                            If (grayScale) Then
                                result = grigioScuro
                            Else
                                result = headerSect.RDBgcolorAlternative1
                            End If
                        Else
                            result = ""
                        End If
                    Else
                        If Not String.IsNullOrWhiteSpace(headerSect.RDBgcolorAlternative2) AndAlso headerSect.RDBgcolorAlternative2.Length > 4 Then
                            If (grayScale) Then
                                result = ""
                            Else
                                result = headerSect.RDBgcolorAlternative2
                            End If
                        Else
                            result = ""
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Fills dgvToFil with one column per model column and one row per model row, both sorted by
    ''' Id, after the full-score override; removePremi is not applied here. Cells are added by
    ''' position in ColumnId order, so each row is expected to hold one cell per column with the
    ''' same ids as the columns, or values land under the wrong headers. Nothing here clears the
    ''' grid first, and errors are logged with the grid left partly filled.
    ''' </summary>
    Public Shared Sub toDgv(ByRef dgvToFil As DataGridView,
                            ByVal uwpmodel As RankingModelUWP.generic.LiveRankingGenericRequest,
                            ByVal idgara As Integer,
                             ByVal numero_piattelli As String,
                            ByVal decodeCampo As Boolean,
                            ByVal class_epmenu As Integer)
        Try
            Dim columnHaveImage As List(Of Integer)

            'Apply Override full score
            overrideFontColorForFullScore(uwpmodel, numero_piattelli)


            ' Columns are built by hand below, so automatic generation is switched off; header and
            ' row heights are fixed at 20 and 18 pixels.
            dgvToFil.AutoGenerateColumns = False
            dgvToFil.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            dgvToFil.ColumnHeadersHeight = 20
            dgvToFil.RowTemplate.Resizable = DataGridViewTriState.True
            dgvToFil.RowTemplate.Height = 18

            'capisco su quali colonne serviranno le immagini
            columnHaveImage = New List(Of Integer)
            ' A column becomes an image column when any row holds an F or L cell with its id. The
            ' list gets one entry per such cell, hence the Distinct in the check below.
            uwpmodel.RowsSet.ForEach(Sub(x)
                                         Dim list As List(Of RankingModelUWP.generic.RowData) = x.RowDataSet.Where(Function(i) i.DataType = "F" OrElse i.DataType = "L").ToList
                                         list.ForEach(Sub(ii)
                                                          columnHaveImage.Add(ii.ColumnId)
                                                      End Sub)
                                     End Sub)

            'mappo innanzitutto le colonne
            For Each col As RankingModelUWP.generic.Column In From c As RankingModelUWP.generic.Column In uwpmodel.ColumsSet Order By c.Id
                If columnHaveImage.Distinct.Where(Function(s) s = col.Id).Count > 0 Then
                    Dim c1 As New DataGridViewImageColumn
                    With c1
                        If decodeCampo AndAlso col.Text.StartsWith("intest_serie") Then
                            .HeaderText = GestioneClassifiche.getNomeCampoFromIntestSerie(idgara, col.Text, 3)
                        Else
                            ' The caption is a resource lookup keyed by the model text; an unknown
                            ' key returns Nothing and leaves the header blank.
                            .HeaderText = Resources.Master.Resources.stringhe.ResourceManager.GetString(col.Text)
                        End If
                        ' The foreground uses the stored colour string directly, not the
                        ' getWebColor form.
                        .DefaultCellStyle.ForeColor = System.Drawing.ColorTranslator.FromHtml(col.Fgcolor)

                        If (class_epmenu = 1) Then
                            ' With class_epmenu 1 the width is scaled by 1015/950 and written back
                            ' into the model, so 190 becomes 203. Calling toDgv again on the same
                            ' model scales the stored width a second time.
                            col.Lunghezza_dgv = (col.Lunghezza_dgv * 1015) / 950
                        End If
                        .Width = col.Lunghezza_dgv
                        .SortMode = DataGridViewColumnSortMode.NotSortable

                    End With
                    dgvToFil.Columns.Add(c1)
                Else
                    Dim c1 As New DataGridViewTextBoxColumn
                    With c1
                        If decodeCampo AndAlso col.Text.StartsWith("intest_serie") Then
                            .HeaderText = GestioneClassifiche.getNomeCampoFromIntestSerie(idgara, col.Text, 3)
                        Else
                            .HeaderText = Resources.Master.Resources.stringhe.ResourceManager.GetString(col.Text)
                        End If
                        .DefaultCellStyle.ForeColor = System.Drawing.ColorTranslator.FromHtml(col.Fgcolor)
                        If (class_epmenu = 1) Then
                            ' Same write-back scaling as for image columns.
                            col.Lunghezza_dgv = (col.Lunghezza_dgv * 1015) / 950
                        End If
                        .Width = col.Lunghezza_dgv
                        .SortMode = DataGridViewColumnSortMode.NotSortable

                    End With
                    dgvToFil.Columns.Add(c1)
                End If
            Next



            'enumerate rows and update numeric rowID
            Dim counter = 0
            ' Rows are visited in Id order with the same running count of integer column 1 values
            ' as toWebModel; the count becomes the position for the row colour.
            For Each row As RankingModelUWP.generic.Row In From r As RankingModelUWP.generic.Row In uwpmodel.RowsSet Order By r.Id
                'conto i partecipanti
                Dim posString = row.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                Dim pos As Integer
                If (posString IsNot Nothing) Then
                    If (Integer.TryParse(posString.Text, pos)) Then
                        counter += 1
                    End If
                End If

                Dim r1 As New DataGridViewRow
                With r1
                    .Height = 18

                    Dim Rowdata As New List(Of SelviRa.RowData)
                    ' The whole row's background follows the web colour rules with blackAndWihte 0
                    ' and no UniqueList.
                    With .DefaultCellStyle
                        'nuovo modo di gestire i colori, come da piano colori
                        .BackColor = System.Drawing.ColorTranslator.FromHtml(getWebBgColorForPos(row.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault, uwpmodel.Header, (row.Id + 1) Mod 2, 0, counter, False))
                    End With

                    ' no_column becomes True when column 1 parses as an integer, "0" included.
                    ' Only such rows show images; other rows get an empty read-only text cell in
                    ' the image column.
                    Dim no_column As Boolean = False
                    Dim pos2 As Integer = -1
                    If (row.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault IsNot Nothing) Then
                        If (Integer.TryParse(row.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault.Text, pos2)) Then
                            no_column = True
                        End If
                    End If
                    'enumerate rowdata

                    For Each rd As RankingModelUWP.generic.RowData In From x As RankingModelUWP.generic.RowData In row.RowDataSet Order By x.ColumnId
                        If rd.DataType.ToUpper = "F" OrElse rd.DataType.ToUpper = "L" Then
                            If no_column Then
                                ' Both F and L cells load Flags/<text>.jpg under the application
                                ' base directory; a missing file leaves the image cell without a
                                ' value.
                                Dim imagecell = New DataGridViewImageCell()
                                Dim path_flag = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                                Dim tmpPath = path_flag + rd.Text + ".jpg"
                                If System.IO.File.Exists(tmpPath) Then
                                    imagecell.Value = System.Drawing.Image.FromFile(tmpPath)
                                End If
                                .Cells.Add(imagecell)
                            Else
                                Dim cell As New DataGridViewTextBoxCell

                                cell.Value = ""
                                cell.Style.ForeColor = System.Drawing.ColorTranslator.FromHtml(rd.Fgcolor)
                                .Cells.Add(cell)
                                cell.ReadOnly = True
                            End If
                        Else
                            'dataType = N

                            Dim cell As New DataGridViewTextBoxCell
                            ' Non-image cells show the model text unchanged with their own
                            ' Fgcolor; the cell's Fontvariant is not used in the grid.
                            cell.Value = rd.Text
                            cell.Style.ForeColor = System.Drawing.ColorTranslator.FromHtml(rd.Fgcolor)
                            .Cells.Add(cell)
                            cell.ReadOnly = True
                        End If
                    Next
                End With

                dgvToFil.Rows.Add(r1)
            Next
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the report layout from the model and returns it ready to run; rows are supplied later
    ''' by GenericRankingAReport_FetchData through the enumerator stored in datasource1. vedo_premi
    ''' picks the optional column to leave out: 0 drops Generic_Premi, 1 drops Generic_note, and any
    ''' other value keeps both. BlackAndWhite defaults to 1, giving grey row backgrounds. On error
    ''' the exception is logged and Nothing is returned.
    ''' </summary>
    Public Shared Function toGenericRankingARReport(ByVal uwpmodel As RankingModelUWP.generic.LiveRankingGenericRequest,
                                                    ByVal idgara As Integer,
                                                    ByVal numero_piattelli As String,
                                                    ByVal decodeCampo As Boolean,
                                                    ByVal vedo_premi As Integer,
                                                    ByVal Draftmode As Boolean,
                                                    Optional BlackAndWhite As Integer = 1,
                                                    Optional UniqueList As Boolean = False) As GenericRankingReport
        Try
            'prepare data to start updating
            Dim result As GenericRankingReport


            'Apply Override full score
            overrideFontColorForFullScore(uwpmodel, numero_piattelli)


            result = New GenericRankingReport(uwpmodel, numero_piattelli, decodeCampo, BlackAndWhite, vedo_premi, UniqueList)

            result.draft = Draftmode
            ' Model sizes are text with a comma as the decimal mark. Swapping it for the current
            ' culture's separator lets the implicit conversion to Double parse them; for example,
            ' "2,54" becomes 2.54 under a culture that uses a point.
            Dim separatore As Char = Convert.ToChar(System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            ' Fixed at 1, so the multiplications below leave heights and offsets unchanged.
            Dim moltiplicatore = 1

            For Each col As RankingModelUWP.generic.Column In From c As RankingModelUWP.generic.Column In uwpmodel.ColumsSet Order By c.Id
                ' Skipped columns get no label, text box or picture. FetchData skips the same
                ' columns with the same two tests, so the checks must stay in step or it will look
                ' up controls that do not exist.
                If (vedo_premi = 0 AndAlso col.Text.Equals("Generic_Premi", StringComparison.InvariantCultureIgnoreCase)) Then Continue For
                If (vedo_premi = 1 AndAlso col.Text.Equals("Generic_note", StringComparison.InvariantCultureIgnoreCase)) Then Continue For
                Dim c1 As New Label

                Dim larghezzac1 As Double, altezzac1, Xc1, Yc1
                If decodeCampo AndAlso col.Text.StartsWith("intest_serie") Then
                    c1.Text = GestioneClassifiche.getNomeCampoFromIntestSerie(idgara, col.Text, 3)

                    larghezzac1 = Replace(col.Lunghezza, ",", separatore)
                    altezzac1 = Replace(col.Altezza, ",", separatore)
                    ' Dividing by 2.54 converts centimetre values to the inches used by section
                    ' report layout: a width of "5,08" becomes 2 inches.
                    c1.Size = New Drawing.SizeF(larghezzac1 / 2.54, (altezzac1 * moltiplicatore) / 2.54)
                    Xc1 = Replace(col.X_pos, ",", separatore)
                    Yc1 = Replace(col.Y_pos, ",", separatore)
                    c1.Location = New PointF(Xc1 / 2.54, Yc1 / 2.54)

                Else
                    ' The flag column keeps an empty caption in the page header.
                    If (col.Text.ToUpper.Equals("GENERIC_BANDIERA")) Then
                        c1.Text = ""
                    Else
                        c1.Text = Resources.Master.Resources.stringhe.ResourceManager.GetString(col.Text)
                    End If
                    larghezzac1 = Replace(col.Lunghezza, ",", separatore)
                    altezzac1 = Replace(col.Altezza, ",", separatore)
                    c1.Size = New Drawing.SizeF(larghezzac1 / 2.54, altezzac1 / 2.54)
                    Xc1 = Replace(col.X_pos, ",", separatore)
                    Yc1 = Replace(col.Y_pos, ",", separatore)
                    c1.Location = New PointF(Xc1 / 2.54, Yc1 / 2.54)
                End If

                c1.Alignment = TextAlignment.Left
                c1.Font = New System.Drawing.Font("Arial", 9)
                ' A missing colour falls back to "#FF000000"; the header label puts the stored
                ' string into its style without getWebColor.
                Dim colore As String = IIf(String.IsNullOrWhiteSpace(col.Fgcolor), "#FF000000", col.Fgcolor)
                If decodeCampo AndAlso col.Text.StartsWith("intest_serie") Then
                    c1.Style = "color: " & colore & "; font-size: 7.5pt; font-weight:" + col.Fontvariant + "; text-decoration: none ; "
                Else
                    c1.Style = "color: " & colore & "; font-size: 9pt; font-weight:" + col.Fontvariant + "; text-decoration: none ; "
                End If
                ' Captions go into the PageHeader1 section and data controls into Detail1, so the
                ' report must contain sections with those names.
                result.Sections("PageHeader1").Controls.Add(c1)

                ' Each visible column gets a text box T<id> bound to field F<id> and a picture
                ' P<id> in the same spot, hidden at first. FetchData finds them by these names and
                ' switches which one shows for each row, so a rename on either side breaks the
                ' lookup.
                Dim t1 As New TextBox
                t1.Name = "T" & col.Id
                Dim larghezzat1 As Double, altezzat1 As String
                t1.Size = New Drawing.SizeF(larghezzac1 / 2.54, altezzac1 / 2.54)
                ' Detail controls sit 0.1 cm below the top of the section, converted to inches
                ' like the other sizes.
                t1.Location = New PointF(Xc1 / 2.54, (0.1 * moltiplicatore) / 2.54)
                t1.Alignment = TextAlignment.Left
                t1.VerticalAlignment = GrapeCity.ActiveReports.Document.Section.VerticalTextAlignment.Middle
                t1.DataField = "F" & col.Id
                result.Sections("Detail1").Controls.Add(t1)
                result.Fields.Add("F" & col.Id)
                t1.Visible = True

                Dim p1 As New Picture
                p1.Name = "P" & col.Id
                p1.PictureAlignment = PictureAlignment.Center
                p1.Location = New PointF(Xc1 / 2.54, (0.1 * moltiplicatore) / 2.54)
                larghezzat1 = Replace(col.Lunghezza, ",", separatore)
                altezzat1 = Replace(col.Altezza, ",", separatore)
                p1.Size = New Drawing.SizeF(larghezzat1 / 2.54, altezzat1 / 2.54)
                p1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
                result.Sections("Detail1").Controls.Add(p1)
                result.Fields.Add("F" & col.Id)
                p1.Visible = False

            Next

            ' The enumerator starts before the first row, and FetchData calls MoveNext once per
            ' detail record.
            result.datasource1 = uwpmodel.RowsSet.GetEnumerator()
            AddHandler result.FetchData, AddressOf GenericRankingAReport_FetchData

            Return result
        Catch ex As Exception
            log.Error(ex)
            ' Jumps to the label below so a failure returns Nothing rather than a half-built
            ' report.
            GoTo resultError
        End Try

resultError:

        Return Nothing
    End Function

    ''' <summary>
    ''' Supplies one row per FetchData event. It advances the stored enumerator and sets EOF True
    ''' when the rows run out; otherwise it recolours Detail1 and fills or toggles the per-column T
    ''' and P controls. The same controls serve every row, so visibility and style are set again for
    ''' each cell. PosizioneInClassificaRicalcolo counts rows whose column 1 is an integer and gives
    ''' the position for the colour. Module1.vg_code_class_estratta below 200, and 200 or above,
    ''' follow different rules.
    ''' </summary>
    Private Shared Sub GenericRankingAReport_FetchData(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Dim dsCurrent As GenericRankingReport = CType(sender, GenericRankingReport)
        ' Codes below 200 take this branch: one background per record with UniqueList honoured,
        ' pictures for F and L cells, and text cells with their own font variant.
        If (Module1.vg_code_class_estratta < 200) Then

            Dim riga0 As Boolean = False

            ' MoveNext returns False once every row has been consumed, and EOF True then ends the
            ' detail section.
            If dsCurrent.datasource1.MoveNext Then
                'controllo se posso spaccare la riga
                'spacco solo se la riga non sta a zero
                Dim posString = dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                Dim pos As Integer
                If (posString IsNot Nothing) Then
                    If (Integer.TryParse(posString.Text, pos)) Then
                        ' Incremented before the colour is chosen, so the first integer row is
                        ' position 1.
                        dsCurrent.PosizioneInClassificaRicalcolo += 1
                        riga0 = True
                    End If
                End If


                ' Detail1's background is set once per record from the current row's column 1 cell
                ' and the report's BlackAndWhite and UniqueList settings.
                dsCurrent.Sections.Item("Detail1").BackColor = System.Drawing.ColorTranslator.FromHtml(getWebBgColorForPos(dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault, dsCurrent.model.Header, (dsCurrent.datasource1.Current.Id + 1) Mod 2, dsCurrent.BlackAndWhite, dsCurrent.PosizioneInClassificaRicalcolo, dsCurrent.UniqueList))



                'enumerate rowdata
                For Each col As RankingModelUWP.generic.Column In From c As RankingModelUWP.generic.Column In dsCurrent.model.ColumsSet Order By c.Id
                    If (dsCurrent.vedo_premi = 0 AndAlso col.Text.Equals("Generic_Premi", StringComparison.InvariantCultureIgnoreCase)) Then Continue For
                    If (dsCurrent.vedo_premi = 1 AndAlso col.Text.Equals("Generic_note", StringComparison.InvariantCultureIgnoreCase)) Then Continue For

                    ' A column with no matching cell in this row leaves its T and P controls as
                    ' the previous record set them.
                    Dim rd As RankingModelUWP.generic.RowData = dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = col.Id).FirstOrDefault
                    If (rd IsNot Nothing) Then
                        If (rd.DataType = "F" Or rd.DataType = "L") Then

                            dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = True
                            dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString).Visible = False
                            ' Rows whose column 1 is not an integer never show images, since riga0
                            ' is only set when the parse succeeds.
                            If (riga0 = False) Then
                                dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = False
                            Else
                                If (rd.DataType = "F") Then
                                    Dim path_flag = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                                    Dim tmpPath = path_flag + rd.Text + ".jpg"
                                    If (System.IO.File.Exists(tmpPath)) Then
                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString), Picture).Image = System.Drawing.Image.FromFile(tmpPath)
                                    End If
                                Else
                                    ' Logos are read from ./logo relative to the current working
                                    ' directory, while flags come from the application base
                                    ' directory.
                                    If System.IO.File.Exists("./logo/" + (rd.Text) + ".jpg") Then
                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString), Picture).Image = System.Drawing.Image.FromFile("./logo/" + (rd.Text) + ".jpg")
                                    End If
                                End If
                            End If
                        Else
                            'dataType = N
                            dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = False
                            dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString).Visible = True
                            Dim colore As String = IIf(String.IsNullOrWhiteSpace(rd.Fgcolor), "#FF000000", rd.Fgcolor)
                            ' The colour goes through getWebColor, so the "#FF000000" default
                            ' becomes "#000000".
                            CType(dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString), TextBox).Style = "color: " & getWebColor(colore) & "; font-size: 9pt; font-weight:" + rd.Fontvariant + "; text-decoration: none ; "
                            ' Field F<id> holds the text that the bound T box prints.
                            dsCurrent.Fields.Item("F" & col.Id).Value = rd.Text
                        End If
                    End If
                    ' EOF False is only set inside the column loop, so it is set only when at
                    ' least one column is visited.
                    eArgs.EOF = False
                Next

            Else
                eArgs.EOF = True
            End If

        Else
            ' Codes of 200 or above take this branch. The background ignores UniqueList, a
            ' ColumnId 3 value of "0" hides that text box, and text in rows with a nonzero integer
            ' in column 1 is bold.
            If dsCurrent.datasource1.MoveNext Then
                'controllo se posso spaccare la riga
                'spacco solo se la riga non sta a zero

                Dim do_spacca As Boolean = False
                Dim posString = dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                Dim pos As Integer
                If (posString IsNot Nothing) Then
                    If (Integer.TryParse(posString.Text, pos)) Then
                        dsCurrent.PosizioneInClassificaRicalcolo += 1
                        do_spacca = True
                    End If
                End If

                Dim tempF As Integer = 1
                Dim tempT As Integer = 1
                Dim foundNo As Integer = 0
                Dim no As RankingModelUWP.generic.RowData
                For Each col As RankingModelUWP.generic.Column In From c As RankingModelUWP.generic.Column In dsCurrent.model.ColumsSet Order By c.Id
                    If (dsCurrent.vedo_premi = 0 AndAlso col.Text.Equals("Generic_Premi", StringComparison.InvariantCultureIgnoreCase)) Then Continue For
                    If (dsCurrent.vedo_premi = 1 AndAlso col.Text.Equals("Generic_note", StringComparison.InvariantCultureIgnoreCase)) Then Continue For
                    no = dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                    ' The colour depends only on the row, so recomputing it for each column gives
                    ' the same value every time.
                    Dim colore As String = getWebBgColorForPos(no, dsCurrent.model.Header, (dsCurrent.datasource1.Current.Id + 1) Mod 2, dsCurrent.BlackAndWhite, dsCurrent.PosizioneInClassificaRicalcolo, False)
                    dsCurrent.Sections.Item("Detail1").BackColor = System.Drawing.ColorTranslator.FromHtml(colore)
                    Dim rd As RankingModelUWP.generic.RowData = dsCurrent.datasource1.Current.RowDataSet.Where(Function(x) x.ColumnId = col.Id).FirstOrDefault
                    If (rd IsNot Nothing) Then
                        If (rd.DataType = "F" Or rd.DataType = "L") Then

                            dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = True
                            dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString).Visible = False
                            If (do_spacca = False) Then
                                dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = False
                            Else
                                If (rd.DataType = "F") Then
                                    Dim path_flag = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                                    Dim tmpPath = path_flag + rd.Text + ".jpg"
                                    If (System.IO.File.Exists(tmpPath)) Then
                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString), Picture).Image = System.Drawing.Image.FromFile(tmpPath)
                                    End If
                                Else
                                    If System.IO.File.Exists("./logo/" + (rd.Text) + ".jpg") Then
                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString), Picture).Image = System.Drawing.Image.FromFile("./logo/" + (rd.Text) + ".jpg")
                                    End If
                                End If
                            End If
                        Else
                            'dataType = N

                            tempF = 1
                            ' Only the ColumnId 3 cell is hidden when it reads "0"; tempF is reset
                            ' to 1 for every text cell, so the row's other columns stay visible.
                            If (rd.ColumnId = 3) Then
                                If (rd.Text = "0") Then
                                    tempF = 0
                                    tempT = 0
                                End If
                            End If

                            ' A missing P control is logged with its name, and the text cell is
                            ' still processed.
                            Try
                                dsCurrent.Sections.Item("Detail1").Controls.Item("P" + col.Id.ToString).Visible = False
                            Catch ex As Exception
                                log.Error("P" + col.Id.ToString, ex)
                            End Try

                            If (tempF = 1) Then
                                dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString).Visible = True

                                Dim i As Integer
                                If (no IsNot Nothing) Then
                                    'controllo che sia numero e lo metto in evidenza solo se numerico e possiamo castarlo in un int 
                                    If (Integer.TryParse(no.Text, i) AndAlso no.Text <> "0") Then
                                        ' The bold style for ranked rows uses rd.Fgcolor as
                                        ' stored, without getWebColor or the black default used on
                                        ' the other paths.
                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString), TextBox).Style = "color: " & rd.Fgcolor & "; font-size: 9pt; font-weight:Bold; text-decoration: none ;"

                                    Else

                                        Dim colore2 As String = IIf(String.IsNullOrWhiteSpace(rd.Fgcolor), "#FF000000", rd.Fgcolor)

                                        CType(dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString), TextBox).Style = "color: " & getWebColor(colore2) & "; font-size: 9pt; font-weight:" + rd.Fontvariant + "; text-decoration: none ; "
                                    End If
                                Else

                                    Dim colore2 As String = IIf(String.IsNullOrWhiteSpace(rd.Fgcolor), "#FF000000", rd.Fgcolor)

                                    CType(dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString), TextBox).Style = "color: " & getWebColor(colore2) & "; font-size: 9pt; font-weight:" + rd.Fontvariant + "; text-decoration: none ; "
                                End If

                            Else
                                dsCurrent.Sections.Item("Detail1").Controls.Item("T" + col.Id.ToString).Visible = False
                            End If


                            ' The field is filled even when the text box is hidden, so the bound
                            ' value is still set.
                            dsCurrent.Fields.Item("F" & col.Id).Value = rd.Text
                        End If

                    End If

                    eArgs.EOF = False

                Next

            Else
                eArgs.EOF = True
            End If


        End If
    End Sub


    ''' <summary>
    ''' Acts only when Module1.vg_mostra_premi_class is 0. It removes the first column whose text is
    ''' Generic_Premi in any case, together with every cell carrying that ColumnId in each row.
    ''' Removal goes by Id, so any other column sharing that Id also goes. With any other setting,
    ''' or no such column, the model is unchanged. Errors are logged and leave whatever was removed
    ''' before them.
    ''' </summary>
    Public Shared Sub removePremi(ByRef uwpmodel As RankingModelUWP.generic.LiveRankingGenericRequest)
        Try

            'See if you have to remove Generic_Premi column
            If (Module1.vg_mostra_premi_class = 0) Then
                Dim premi_to_remove As RankingModelUWP.generic.Column = (From c As RankingModelUWP.generic.Column In uwpmodel.ColumsSet
                                                                        Where c.Text.Equals("Generic_Premi", StringComparison.InvariantCultureIgnoreCase)).ToList.FirstOrDefault
                If (premi_to_remove IsNot Nothing) Then
                    'proceed to remove
                    uwpmodel.RowsSet.ForEach(Sub(a)
                                                 a.RowDataSet.RemoveAll(Function(b) b.ColumnId = premi_to_remove.Id)
                                             End Sub)
                    uwpmodel.ColumsSet.RemoveAll(Function(y) y.Id = premi_to_remove.Id)

                End If

            End If
        Catch ex As Exception
            log.Error(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Restyles the model in place and returns the same instance. It removes the prize column when
    ''' configured, applies the full-score override, stores disciplina in the header, localises
    ''' column captions and gives every cell its row's background. idLingua is passed to
    ''' ConfigHelper as idLingua + 1, and the returned name builds the culture used for resource
    ''' lookups. On error the exception is logged and the partly updated model is returned.
    ''' </summary>
    Public Shared Function toUwpModel(ByVal uwpmodel As RankingModelUWP.generic.LiveRankingGenericRequest,
                                      ByVal idgara As Integer,
                                      ByVal tipo_classifica As String,
                                      ByVal numero_piattelli As String,
                                      ByVal decodeCampo As Boolean,
                                      ByVal disciplina As String,
                                      ByVal idLingua As Integer) As RankingModelUWP.generic.LiveRankingGenericRequest
        Dim strLingua As String
        Dim Culture As System.Globalization.CultureInfo

        Try


            'prepare data to start updating
            strLingua = ConfigHelper.getSelectedLinguaString(idLingua + 1)
            'imposto la cultura
            Culture = System.Globalization.CultureInfo.CreateSpecificCulture(strLingua)

            removePremi(uwpmodel)
            '2 Apply Override full score
            overrideFontColorForFullScore(uwpmodel, numero_piattelli)

            uwpmodel.Header.disciplina = disciplina
            For Each uwpColumn As RankingModelUWP.generic.Column In uwpmodel.ColumsSet
                With uwpColumn
                    .Size = uwpColumn.Lunghezza_dgv
                    If decodeCampo AndAlso uwpColumn.Text.StartsWith("intest_serie") Then
                        .Text = GestioneClassifiche.getNomeCampoFromIntestSerie(idgara, uwpColumn.Text, 3)
                    Else
                        ' The caption is replaced by its translation, so running this again on the
                        ' same model uses the translated text as the key, which gives Nothing
                        ' unless it is also a resource key.
                        .Text = Resources.Master.Resources.stringhe.ResourceManager.GetString(uwpColumn.Text, Culture)
                    End If

                End With

            Next

            ' Same running count of integer rows as the other converters, used as the colour
            ' position; rows reading "0" also get colours here because getUwpBgColorForPos accepts
            ' them.
            Dim counter As Integer = 0
            For Each uwpRow As RankingModelUWP.generic.Row In uwpmodel.RowsSet
                Dim posString = uwpRow.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault
                Dim pos As Integer
                If (posString IsNot Nothing) Then
                    If (Integer.TryParse(posString.Text, pos)) Then
                        counter += 1
                    End If
                End If

                With uwpRow
                    For Each uwpRowdata As RankingModelUWP.generic.RowData In uwpRow.RowDataSet
                        With uwpRowdata
                            ' Every cell of a row gets the same background, in the header's stored
                            ' format rather than the web '#' form, with grayScale left at False.
                            .Bgcolor = getUwpBgColorForPos(uwpRow.RowDataSet.Where(Function(x) x.ColumnId = 1).FirstOrDefault, uwpmodel.Header, (uwpRow.Id + 1) Mod 2, counter)
                        End With
                    Next
                End With
            Next
        Catch ex As Exception
            log.Error(ex)
        End Try
        ' Returns the argument itself, so the caller's model and the returned value are the same
        ' object.
        Return uwpmodel
    End Function
End Class
