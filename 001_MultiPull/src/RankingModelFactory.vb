' Builds a LiveRankingGenericRequest from a DataTable, using layout files under
' S_Stampe/Rank-Layouts in the application base directory. generateModel sorts the rows by
' posizione and turns each column of classN.csv into a Column whose properties come from the
' CD-prefixed rows. It then builds one Row per data row, with one RowData per Column set from the
' RD-prefixed rows. Header properties are set by reflection from the key=value lines that
' getHeaderAttributes reads, and IsNumericType decides whether a value is converted with CInt.
' Errors are logged, and the partly filled model is still returned.
Imports log4net
Imports Multi_Pull.RankingModelUWP.generic
Imports System.IO
Imports System.Reflection

Public Class RankingModelFactory
    Private Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(RankingModelFactory))

    Public Sub New()
    End Sub

    Public Shared Function generateModel(ByVal nome_classifica As String, ByVal dataToFill As DataTable, ByVal num_class As Integer) As LiveRankingGenericRequest

        Dim model As New LiveRankingGenericRequest()
        Try

            ' Sorting the default view and calling ToTable gives a sorted copy, and the rows below
            ' are read from that copy in posizione order.
            Dim dv As DataView = dataToFill.DefaultView
            dv.Sort = "posizione"
            dataToFill = dv.ToTable()

            Dim h As New HeaderSection()
            Dim rows As New List(Of Row)()
            ' Set before the header file is applied, so a nome key in that file replaces this
            ' value.
            h.nome = nome_classifica



            Dim columnsSet As New List(Of Column)()

            'create set of columns
            Dim columnType As Type = GetType(Column)
            ' In classN.csv, the first column, field_column, names an attribute on each row, and
            ' every other column describes one output column.
            Dim dt As DataTable = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/S_Stampe/Rank-Layouts/class" & num_class & ".csv"))
            For Each c As DataColumn In dt.Columns
                'skip first 
                If c.ColumnName = "field_column" Then Continue For

                Dim newColumn As New Column()
                ' Id is the CSV column ordinal; it is reused below to pick this column's cells for
                ' the RowData attributes.
                newColumn.Id = c.Ordinal
                For i As Integer = 0 To dt.Rows.Count - 1
                    Dim cfg_name As String = CStr(dt.Rows(i)(0))
                    'skip noncolumns attributes 
                    If Not cfg_name.StartsWith("CD") Then Continue For
                    Dim cfg_value As String = CStr(dt.Rows(i)(newColumn.Id))
                    ' The property name is the attribute with CD removed. A name with no matching
                    ' property leaves prop as Nothing, the call throws, and the outer handler logs
                    ' it and returns the model built so far.
                    Dim prop As PropertyInfo = columnType.GetProperty(cfg_name.Replace("CD", ""))
                    prop.SetValue(newColumn, cfg_value)
                Next
                columnsSet.Add(newColumn)
            Next
            model.ColumsSet = columnsSet
            Dim RowDataType As Type = GetType(RowData)

            Dim iD1 As Integer = 0

            For Each srcRow As DataRow In dataToFill.Rows
                Dim r As New Row()
                r.Id = iD1
                r.RowDataSet = New List(Of RowData)()
                For Each col As Column In model.ColumsSet
                    Dim rd As New RowData()
                    rd.ColumnId = col.Id
                    ' col.Mapping, set from the layout rows, names the source column; DBNull
                    ' becomes an empty string.
                    rd.Text = CStr(IIf(IsDBNull(srcRow(col.Mapping)), "", srcRow(col.Mapping)))
                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim cfg_name As String = CStr(dt.Rows(i)(0))
                        'skip noncolumns attributes 
                        If Not cfg_name.StartsWith("RD") Then Continue For
                        Dim cfg_value As String = CStr(dt.Rows(i)(rd.ColumnId))
                        Dim prop As PropertyInfo = RowDataType.GetProperty(cfg_name.Replace("RD", ""))
                        prop.SetValue(rd, cfg_value)
                    Next
                    r.RowDataSet.Add(rd)
                Next

                rows.Add(r)
                iD1 = iD1 + 1
            Next

            model.RowsSet = rows


            Dim headerType As Type = GetType(HeaderSection)

            Dim headerAttributes As Hashtable = getHeaderAttributes(CStr(num_class))
            Dim dict As IDictionaryEnumerator = headerAttributes.GetEnumerator()

            While dict.MoveNext()
                Dim el As DictionaryEntry = CType(dict.Current, DictionaryEntry)
                ' Each header entry has its own handler, so a missing property or a value CInt
                ' can't convert skips only that entry.
                Try
                    Dim str_value As String = CStr(el.Value)
                    Dim prop As PropertyInfo = headerType.GetProperty(CStr(el.Key))
                    If (IsNumericType(prop.PropertyType)) Then

                        prop.SetValue(h, CInt(str_value))
                    Else
                        prop.SetValue(h, str_value)
                    End If

                Catch ex As Exception
                End Try
            End While

            model.Header = h


        Catch ex As Exception
            log.Error(ex)
        End Try
        Return model



    End Function

    ''' <summary>
    ''' Example: Integer, Double and Integer? give True, while String, Boolean, DateTime and Nothing
    ''' give False.
    ''' </summary>
    Public Shared Function IsNumericType(ByVal type As Type) As Boolean

        If (type Is Nothing) Then
            Return False
        End If

        Select Case System.Type.GetTypeCode(type)
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64,
                 TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                Return True
            Case TypeCode.Object
                If type.IsGenericType AndAlso (type.GetGenericTypeDefinition() Is GetType(Nullable(Of ))) Then

                    Return IsNumericType(Nullable.GetUnderlyingType(type))
                End If
                Return False
        End Select

        Return False
    End Function

    Private Shared Function getHeaderAttributes(ByVal num_class As String) As Hashtable
        Dim attributes As New Hashtable()

        Try
            Dim hdr_config_file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/S_Stampe/Rank-Layouts/class" & num_class & "_header.txt")
            Using reader As New StreamReader(hdr_config_file)
            ' Blank lines and lines starting with # are skipped. Other lines are split on =, and
            ' only the parts before the first and second = are kept, so a value that contains = is
            ' cut short.
            While reader.Peek() <> -1
                Dim line As String = reader.ReadLine()
                If line = Nothing OrElse line.Length = 0 Then Continue While
                'skip comments
                If line.StartsWith("#") Then Continue While
                Dim key As String = line.Split("="c)(0)
                Dim attr_value As String = line.Split("="c)(1)
                ' A line without =, or a key seen twice, throws. The handler below then stops
                ' reading and returns the entries gathered up to that point, or none if the file
                ' is missing.
                attributes.Add(key, attr_value)
            End While
            End Using
        Catch ex As Exception
            'fail to read header attributes

        End Try
        Return attributes


    End Function

End Class
