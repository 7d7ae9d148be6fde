Namespace RankingModelUWP.generic
    ''' <summary>
    ''' Generic ranking model: header, columns (from S_Stampe/Rank-Layouts/class&lt;n&gt;.csv, rows CD&lt;Property&gt;)
    ''' and rows of cells (rows RD&lt;Property&gt;). RankingModelFactory fills it; RankingModelConverter turns it
    ''' into the grid, the report, the live web request and the monitor model.
    ''' </summary>
    Public Class LiveRankingGenericRequest
        Public Property Header As HeaderSection
        Public Property ColumsSet As List(Of Column)
        Public Property RowsSet As List(Of Row)
    End Class

    ''' <summary>
    ''' Header keys of class&lt;n&gt;_header.txt: the key is the property name.
    ''' </summary>
    Public Class HeaderSection
        Public Property gara As Integer?
        Public Property nome As String
        Public Property gruppo As String
        Public Property descrizione As String
        Public Property disciplina As String
        Public Property chipremia As String
        Public Property RDBgcolorPos1 As String
        Public Property RDBgcolorPos2 As String
        Public Property RDBgcolorPos3 As String
        Public Property RDBgcolorPos4 As String
        Public Property RDBgcolorPos5 As String
        Public Property RDBgcolorPos6 As String
        Public Property RDBgcolorAlternative1 As String
        Public Property RDBgcolorAlternative2 As String
    End Class

    ''' <summary>
    ''' One display column. Every property but Id is set as text from the layout file; measures are in
    ''' centimetres with a comma as decimal separator, colours are "#AARRGGBB".
    ''' </summary>
    Public Class Column
        Public Property Id As Integer
        Public Property Text As String
        Public Property Mapping As String
        Public Property Size As String
        Public Property Lunghezza_dgv As String
        Public Property Lunghezza As String
        Public Property Altezza As String
        Public Property X_pos As String
        Public Property Y_pos As String
        Public Property Bgcolor As String
        Public Property Fgcolor As String
        Public Property Fontsize As String
        Public Property Fontvariant As String
    End Class

    Public Class Row
        Public Property Id As Integer
        Public Property Bgcolor As String
        Public Property RowDataSet As List(Of RowData)
    End Class

    ''' <summary>
    ''' One cell. DataType "N" is text, "F" a flag and "L" a logo, both named by Text.
    ''' </summary>
    Public Class RowData
        Public Property ColumnId As Integer
        Public Property Text As String
        Public Property Bgcolor As String
        Public Property Fgcolor As String
        Public Property Fontsize As String
        Public Property Fontvariant As String
        Public Property DataType As String
    End Class
End Namespace
