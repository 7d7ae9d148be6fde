' Moves tabular data between delimited text files and DataTables, and turns amount strings and
' numbers into two-decimal values written with a comma. The two readers open a file as ISO-8859-1,
' take column names from its first line and fill one row per later line. One of them picks
' semicolon or comma after a modal dialog. The writer goes the other way: it builds
' semicolon-separated quoted text, saves it as a new file and opens it. Reader errors appear in a
' message box and the table built so far is still returned, while writer errors only go to the
' log.
Imports System.IO
Imports System.Globalization
Imports System.Text
Imports System.Windows
Imports log4net

Module CsvUtil
    Private ReadOnly log As ILog = LogManager.GetLogger(GetType(CsvUtil))

    ''' <summary>
    ''' Fields are taken exactly as they lie between semicolons, quotes included. Value i goes to
    ''' column i, so a line with fewer fields leaves later columns null. A line with more fields
    ''' than headers throws, the catch shows the message, and the rows added so far are returned. An
    ''' empty file makes ReadLine return Nothing, so Split fails the same way and an empty table
    ''' comes back.
    ''' </summary>
    Public Function GetTableFromCSV(ByVal csvFilePath As String) As DataTable
        Dim dt As New DataTable()
        Try
            If String.IsNullOrEmpty(csvFilePath) Then Throw New FileNotFoundException()
            If System.IO.File.Exists(csvFilePath) = False Then
                Throw New FileNotFoundException()
            End If
            ' ISO-8859-1 decodes each byte as one character, so accented letters saved in that
            ' encoding come back intact.
            Using reader As StreamReader = New StreamReader(csvFilePath, Encoding.GetEncoding("iso-8859-1"))
            Dim line = reader.ReadLine()
            Dim headers() = line.Split(";")

            For Each head In headers
                ' Two equal header names make Columns.Add throw, which stops the read before any
                ' row is loaded.
                dt.Columns.Add(head)
            Next

            While Not reader.EndOfStream
                Dim line2 = reader.ReadLine()
                Dim values() = line2.Split(";")

                Dim dr As DataRow = dt.NewRow()
                For i As Integer = 0 To values.Length - 1
                    dr(i) = values(i)
                Next
                dt.Rows.Add(dr)
            End While


            reader.Close()
            reader.Dispose()
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Parses the same way as GetTableFromCSV, but the separator is chosen after a modal dialog:
    ''' lines split on semicolons when appo_num is 0 and on commas otherwise.
    ''' </summary>
    Public Function GetTableFromCSV_sep_a_richiesta(ByVal csvFilePath As String) As DataTable
        Dim dt As New DataTable()
        Try

            If String.IsNullOrEmpty(csvFilePath) Then Throw New FileNotFoundException()
            If System.IO.File.Exists(csvFilePath) = False Then
                Throw New FileNotFoundException()
            End If

            Dim titolo As String = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
            Dim grandezza As Integer = 3
            Dim messaggio As String = Resources.Master.Resources.stringhe.File_csv
            Dim nota As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere
            Dim preselez1 As String = ";"
            Dim preselez2 As String = ","

            ' The dialog takes its title, message and note from resource strings and is passed ";"
            ' and "," as its last two arguments.
            Dim form As New U_MsgBox_sino(titolo, grandezza, messaggio, nota, preselez1, preselez2)

            ' ShowDialog blocks until the dialog closes, so appo_num below is read only after
            ' that.
            form.ShowDialog()
            Using reader As StreamReader = New StreamReader(csvFilePath, Encoding.GetEncoding("iso-8859-1"))
            If appo_num = 0 Then

                Dim line = reader.ReadLine()
                Dim headers() = line.Split(";")

                For Each head In headers
                    dt.Columns.Add(head)
                Next

                While Not reader.EndOfStream
                    Dim line2 = reader.ReadLine()
                    Dim values() = line2.Split(";")

                    Dim dr As DataRow = dt.NewRow()
                    For i As Integer = 0 To values.Length - 1
                        dr(i) = values(i)
                    Next
                    dt.Rows.Add(dr)
                End While


                reader.Close()
                reader.Dispose()
            Else

                Dim line = reader.ReadLine()
                Dim headers() = line.Split(",")

                For Each head In headers
                    dt.Columns.Add(head)
                Next

                While Not reader.EndOfStream
                    Dim line2 = reader.ReadLine()
                    Dim values() = line2.Split(",")

                    Dim dr As DataRow = dt.NewRow()
                    For i As Integer = 0 To values.Length - 1
                        dr(i) = values(i)
                    Next
                    dt.Rows.Add(dr)
                End While


                reader.Close()
                reader.Dispose()
            End If
            End Using

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try
        Return dt
    End Function
    ''' <summary>
    ''' Every header and value is wrapped in double quotes and joined by semicolons. The last field
    ''' of each line is followed by a space, and lines end with CR LF. Embedded quotes are doubled
    ''' only in values, so He said "hi" is written as "He said ""hi""". The text is saved as UTF-8
    ''' under a new GUID name and passed to the shell, which opens it with the program associated
    ''' with .csv.
    ''' </summary>
    Public Sub GetCsvFromTable(ByRef dTable As DataTable)

        Try
            Dim sb As New System.Text.StringBuilder()
            Dim iColCount As Integer = dTable.Columns.Count
            For i As Integer = 0 To iColCount - 1
                sb.Append("""" & dTable.Columns(i).ColumnName.ToString() & """")
                If i = iColCount - 1 Then
                    sb.Append(" ")
                Else
                    sb.Append(";")
                End If
            Next
            sb.Append(vbCr & vbLf)

            For Each dr As DataRow In dTable.Rows
                For i As Integer = 0 To iColCount - 1
                    sb.Append("""" & dr(i).ToString().Replace("""", """""") & """")
                    If i = iColCount - 1 Then
                        sb.Append(" ")
                    Else
                        sb.Append(";")
                    End If
                Next
                sb.Append(vbCr & vbLf)
            Next

            Dim applicationDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) 'get roaming directory path
            ' GetDirectoryName on a path ending in a backslash drops only that backslash, so
            ' ...\temp\ becomes ...\temp, and the backslash is added back when the file name is
            ' joined.
            Dim tempDir As String = System.IO.Path.GetDirectoryName(applicationDataPath & "\Northwind Systems\MultiPull Competition Management Software\temp\")
            If Not System.IO.Directory.Exists(tempDir) Then
                System.IO.Directory.CreateDirectory(tempDir)
            End If
            Dim tempFilePath = tempDir & "\" & Guid.NewGuid().ToString & ".csv"

            System.IO.File.WriteAllText(tempFilePath, sb.ToString(), System.Text.Encoding.UTF8)

            System.Diagnostics.Process.Start(tempFilePath)




        Catch ex As Exception
            ' Failures while building, saving or opening the file are only logged, and the caller
            ' gets no signal.
            log.Error(ex)
        End Try


    End Sub
    ''' <summary>
    ''' An empty input counts as 0. Italian rules read the comma as the decimal mark and points as
    ''' thousands groups, so "1.234,5" parses as 1234.5.
    ''' </summary>
    Public Function aggiusta_euro(ByVal valore As String)
        If valore = "" Then valore = 0
        ' An amount typed with a point and no comma ("12.5") takes the point as its decimal separator.
        If Not valore.Contains(",") Then valore = valore.Replace(".", ",")
        Dim cult As CultureInfo = New CultureInfo("it-IT")
        Dim valore_double As Decimal = Convert.ToDecimal(valore, cult)
        ' Formatting with n2 and parsing back rounds to two places and keeps both digits, so 12.5
        ' becomes 12.50. The Replace below then yields "12,50".
        valore_double = CDec(String.Format("{0:n2}", valore_double))
        Dim stringa As String
        stringa = valore_double.ToString
        stringa = stringa.Replace(".", ",")
        Return stringa
    End Function
    ''' <summary>
    ''' Parses like aggiusta_euro but does not swap a lone point for a comma, so under Italian rules
    ''' "12.5" reads as 125. With no declared return type, the rounded Decimal is returned as
    ''' Object.
    ''' </summary>
    Public Function conv_stringa_double(ByVal valore As String)
        If valore = "" Then valore = 0
        Dim cult As CultureInfo = New CultureInfo("it-IT")
        Dim valore_double As Decimal = Convert.ToDecimal(valore, cult)

        valore_double = CDec(String.Format("{0:n2}", valore_double))

        Return valore_double
    End Function
    ''' <summary>
    ''' Rounds a Double to two places and returns text with a comma decimal mark, e.g. 3.14159 gives
    ''' "3,14".
    ''' </summary>
    Public Function conv_double_stringa_2dec(ByVal valore As Double)
        Dim cult As CultureInfo = New CultureInfo("it-IT")
        Dim valore_double As Decimal = Convert.ToDecimal(valore, cult)
        valore_double = CDec(String.Format("{0:n2}", valore_double))
        Dim stringa As String
        stringa = valore_double.ToString
        stringa = stringa.Replace(".", ",")
        Return stringa
    End Function
End Module
