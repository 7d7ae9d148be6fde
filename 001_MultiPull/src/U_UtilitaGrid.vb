''' <summary>
''' Builds DataGridView text columns and colours chosen rows. crea_colonne splits
''' semicolon-separated lists of names, headers and widths into Colonna entries and passes them to
''' GeneraTabellaGridView, which adds one bound column for each entry. colore_su_riga gives the rows
''' listed in a riga_selezionata a colour chosen by name and resets the other rows to white on
''' black.
''' </summary>
Public Class U_UtilitaGrid

    ''' <summary>
    ''' With AutoGenerateColumns off, only these columns appear, each bound through DataPropertyName
    ''' to the data-source field of that name.
    ''' </summary>
    Public Shared Sub GeneraTabellaGridView(ByRef dg As DataGridView, Colonne() As Colonna)
        dg.AutoGenerateColumns = False

        For Each CurrentColonna As Colonna In Colonne
            Dim GridColumn As New DataGridViewTextBoxColumn
            GridColumn.HeaderText = CurrentColonna.intestazione_colonna
            GridColumn.DataPropertyName = CurrentColonna.nome_della_colonna
            ' A requested width below the column's MinimumWidth is raised to it.
            GridColumn.Width = Math.Max(CurrentColonna.Size, GridColumn.MinimumWidth)

            ' modo_sort 0, 1 and 2 give NotSortable, Automatic and Programmatic; any other value
            ' keeps the column's default sort mode.
            If CurrentColonna.modo_sort = 0 Then GridColumn.SortMode = DataGridViewColumnSortMode.NotSortable
            If CurrentColonna.modo_sort = 1 Then GridColumn.SortMode = DataGridViewColumnSortMode.Automatic
            If CurrentColonna.modo_sort = 2 Then GridColumn.SortMode = DataGridViewColumnSortMode.Programmatic

            dg.Columns.Add(GridColumn)
        Next

    End Sub

    ''' <summary>
    ''' A colour name not listed leaves bgcolor1 without colours. When solo_una is nonzero, unlisted
    ''' rows keep their current style.
    ''' </summary>
    Public Shared Sub colore_su_riga(ByRef dg As DataGridView, ByVal para As riga_selezionata, ByVal solo_una As Integer)

        Dim bgcolor1 As New DataGridViewCellStyle

        If para.colore = "giallo" Then bgcolor1.BackColor = Color.Yellow
        If para.colore = "giallo" Then bgcolor1.ForeColor = Color.Black
        If para.colore = "verde" Then bgcolor1.BackColor = Color.Lime
        If para.colore = "verde" Then bgcolor1.ForeColor = Color.Black
        If para.colore = "cachi" Then bgcolor1.BackColor = Color.Khaki
        If para.colore = "cachi" Then bgcolor1.ForeColor = Color.Black
        If para.colore = "normale" Then bgcolor1.BackColor = Color.White
        If para.colore = "normale" Then bgcolor1.ForeColor = Color.Black
        If para.colore = "verde1" Then bgcolor1.BackColor = Color.PaleGreen
        If para.colore = "verde1" Then bgcolor1.ForeColor = Color.Black
        If para.colore = "verde2" Then bgcolor1.BackColor = GestioneClassifiche.Luminosita(Color.PaleGreen, 1.5)
        If para.colore = "verde2" Then bgcolor1.ForeColor = Color.Black

        Dim bgcolor As New DataGridViewCellStyle
        bgcolor.BackColor = Color.White
        bgcolor.ForeColor = Color.Black

        Dim i As Integer

        dg.ClearSelection()

        ' Splitting an empty n_riga gives one empty element, which is the case that resets every
        ' row.
        Dim d() As String = Split(para.n_riga, ";")

        For Each riga As DataGridViewRow In dg.Rows

            If d.Length = 1 And d(0) = "" Then

                ' The loop runs 0 To n_colonne inclusive, so n_colonne is the last column index
                ' and not the column count.
                For j As Integer = 0 To para.n_colonne

                    riga.Cells.Item(j).Style = bgcolor

                Next

                riga.Selected = False

            Else
                i = 0
                For c = 0 To d.Length - 1
                    ' Each row index is compared with the listed numbers, so "2;5" colours rows 2
                    ' and 5.
                    If riga.Index = d(c) Then
                        i = 1
                        Exit For
                    End If
                Next

                If i = 1 Then
                    For j As Integer = 0 To para.n_colonne

                        riga.Cells.Item(j).Style = bgcolor1

                    Next
                    riga.Selected = False
                Else
                    If solo_una = 0 Then
                        For j As Integer = 0 To para.n_colonne

                            riga.Cells.Item(j).Style = bgcolor

                        Next
                        riga.Selected = False
                    End If
                End If
            End If

        Next

    End Sub

    Public Shared Sub crea_colonne(ByRef dg As DataGridView, ByVal numero_colonne As Integer, ByVal nome_colonne_stringa As String, ByVal intestazione_colonne_stringa As String, ByVal dimensione_colonna_stringa As String, ByVal sorto As Integer)

        ' The arrays hold numero_colonne + 1 entries, and each semicolon list must supply at least
        ' that many items; widths are converted from text to Integer.
        Dim Colonne(numero_colonne) As Colonna
        Dim nome_colonne(numero_colonne) As String
        Dim intestazione_colonne(numero_colonne) As String
        Dim dimensione_colonne(numero_colonne) As String

        Dim c As Integer

        nome_colonne = nome_colonne_stringa.Split(";")
        intestazione_colonne = intestazione_colonne_stringa.Split(";")
        dimensione_colonne = dimensione_colonna_stringa.Split(";")

        For c = 0 To numero_colonne

            Colonne(c) = New Colonna
            Colonne(c).nome_della_colonna = nome_colonne(c)
            Colonne(c).intestazione_colonna = intestazione_colonne(c)
            Colonne(c).Size = dimensione_colonne(c)
            Colonne(c).modo_sort = sorto

        Next

        GeneraTabellaGridView(dg, Colonne)


    End Sub


End Class


''' <summary>
''' One column description: header text, bound field name, width in pixels and sort mode 0, 1 or 2.
''' </summary>
Public Class Colonna
    Public intestazione_colonna As String
    Public nome_della_colonna As String
    Public Size As Integer
    Public modo_sort As Integer
    Public n_riga As Integer
End Class

''' <summary>
''' n_riga is a semicolon list of row indexes, colore one of the names colore_su_riga knows, and
''' n_colonne the last column index to style.
''' </summary>
Public Class riga_selezionata

    Public n_riga As String
    Public colore As String
    Public n_colonne As Integer
End Class
