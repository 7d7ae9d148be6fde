' Edits, for one squadra of the selected gara, the campo and giorno given to each serie, and
' stores them as rows of tab_odt_scorrere. On Load the form works out how many series apply and
' enables that many campo and giorno box pairs. It then groups the saved rows of every squadra in
' the gara into distinct patterns, held in sixteen parallel arrays indexed by pattern number from
' 1. When the gara has no saved rows, a single pattern is built from the vg_campo_odt_usato
' globals instead. Button11 cycles the boxes through the patterns, the Leave handlers bound each
' typed value, and FormClosing replaces this squadra's rows with whatever the boxes show.
Imports System.ComponentModel
Imports System.IO
''' <summary>
''' Class-level state is filled once by Load and then read by aggiorno_caselle and Button11.
''' FormClosing reads only the text boxes and numero_di_serie, not the pattern arrays, so whatever
''' is on screen at closing is what gets stored.
''' </summary>
Public Class F_G_FormaSquadre_scorrere_rot
    ''' <summary>
    ''' Holds the squadra value this form edits. Load compares each saved row's squadra with it to
    ''' pick the pattern shown first, and FormClosing deletes and re-inserts the rows that carry it.
    ''' </summary>
    Dim _indice_aggiuntivo As Integer = 0
    ''' <summary>
    ''' The default giorno. Every serie built from the globals, when the gara has no rows, gets this
    ''' day. The giorno boxes also fall back to it when their text parses to zero or exceeds
    ''' vg_giorni.
    ''' </summary>
    Dim _indice_aggiuntivo1 As Integer = 0
    ''' <summary>
    ''' The number of series in use, set in Load from vg_n_piatt_serie and vg_n_piatt_ind. It
    ''' decides how many box pairs are enabled, how many series each squadra is compared on, and how
    ''' many rows FormClosing inserts. The starting 1 is overwritten before it is read.
    ''' </summary>
    Dim numero_di_serie As Integer = 1
    ''' <summary>
    ''' Sixteen parallel arrays, one campo array and one giorno array for each of series 1 to 8, all
    ''' indexed by pattern number. Index 0 is never read or written. Each starts with upper bound 1
    ''' so that pattern 1 exists before any data is loaded. Load grows all sixteen together, so one
    ''' index always names the same pattern in every array. A serie beyond numero_di_serie, or one
    ''' with no saved row, keeps 0 in that pattern.
    ''' </summary>
    Dim tipi_rotazioni_campo1(1) As Integer
    Dim tipi_rotazioni_giorno1(1) As Integer
    Dim tipi_rotazioni_campo2(1) As Integer
    Dim tipi_rotazioni_giorno2(1) As Integer
    Dim tipi_rotazioni_campo3(1) As Integer
    Dim tipi_rotazioni_giorno3(1) As Integer
    Dim tipi_rotazioni_campo4(1) As Integer
    Dim tipi_rotazioni_giorno4(1) As Integer
    Dim tipi_rotazioni_campo5(1) As Integer
    Dim tipi_rotazioni_giorno5(1) As Integer
    Dim tipi_rotazioni_campo6(1) As Integer
    Dim tipi_rotazioni_giorno6(1) As Integer
    Dim tipi_rotazioni_campo7(1) As Integer
    Dim tipi_rotazioni_giorno7(1) As Integer
    Dim tipi_rotazioni_campo8(1) As Integer
    Dim tipi_rotazioni_giorno8(1) As Integer
    ''' <summary>
    ''' The number of distinct patterns found, which is also the highest valid index into the
    ''' arrays; Button11 wraps back to 1 after it. Both Load branches set it to at least 1, so a
    ''' pattern always exists, even for a gara with no rows.
    ''' </summary>
    Dim numero_rotazioni_esistenti As Integer
    ''' <summary>
    ''' This starts at 1, and Load moves it to the squad's own pattern when that squad has saved rows.
    ''' </summary>
    Dim n_rotaz_corrente As Integer = 1

    ''' <summary>
    ''' The two indices are stored only after InitializeComponent, and neither is read until Load
    ''' runs. A caller passes the squadra value first and the default giorno second.
    ''' </summary>
    Public Sub New(ByVal Indice_Aggiuntivo As Integer, ByVal Indice_Aggiuntivo1 As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        _indice_aggiuntivo = Indice_Aggiuntivo
        _indice_aggiuntivo1 = Indice_Aggiuntivo1
    End Sub


    ''' <summary>
    ''' Carica le immagini e le impostazioni principali del Form
    ''' </summary>
    Private Sub F_G_FormaSquadre_scorrere_rot_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Visual setup runs before any data work. The help button image is drawn to the button's
        ' current size, and the three captions come from the shared string resources.
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Label1.Text = Resources.Master.Resources.stringhe.Generic_Serie
        Label10.Text = Resources.Master.Resources.stringhe.Generic_Campo
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Giorno

        ' vg_lingua 1 selects the Italian help file and every other value selects the English one.
        ' The HelpProvider is wired to the form only when that file exists on disk; otherwise it
        ' is left unset.
        Select Case Module1.vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    ' TopicId navigation makes the keyword set next be read as a topic id taken
                    ' from the enum, not as a search word. Button4_Click opens the same topic, so
                    ' the two places must stay in step.
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Hlp1 _
                               As TopicIds_ita.HelpTopicIds_ita _
                               = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_REGOLE_SCORRIMENTO
                    Me.HelpProvider1.SetHelpKeyword(Me, Hlp1)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' The English file uses its own enum with a different member for the same
                    ' screen, again kept in step with Button4_Click.
                    Dim Hlp1 _
                               As TopicIds_eng.HelpTopicIds_eng _
                               = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RULES_FOR_SHOOTERS
                    Me.HelpProvider1.SetHelpKeyword(Me, Hlp1)
                End If
        End Select

        ' Int drops the fraction of the ratio, so a partial serie is not counted. For example, 25
        ' and 5 give 5 series, while 24 and 5 give 4.8 and therefore 4.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)

        ' Enables the first numero_di_serie triples of label, campo box and giorno box, and
        ' disables the rest. The campo boxes run from TextBox1 to TextBox8, while the giorno boxes
        ' run backwards from TextBox16 to TextBox9. So serie 3 uses TextBox3 with TextBox14.
        ' Disabled boxes are still filled by aggiorno_caselle.
        Select Case numero_di_serie
            Case 1
                Me.Label2.Enabled = True
                Me.Label3.Enabled = False
                Me.Label4.Enabled = False
                Me.Label5.Enabled = False
                Me.Label6.Enabled = False
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = False
                Me.TextBox3.Enabled = False
                Me.TextBox4.Enabled = False
                Me.TextBox5.Enabled = False
                Me.TextBox6.Enabled = False
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = False
                Me.TextBox14.Enabled = False
                Me.TextBox13.Enabled = False
                Me.TextBox12.Enabled = False
                Me.TextBox11.Enabled = False
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 2
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = False
                Me.Label5.Enabled = False
                Me.Label6.Enabled = False
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = False
                Me.TextBox4.Enabled = False
                Me.TextBox5.Enabled = False
                Me.TextBox6.Enabled = False
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = False
                Me.TextBox13.Enabled = False
                Me.TextBox12.Enabled = False
                Me.TextBox11.Enabled = False
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 3
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = False
                Me.Label6.Enabled = False
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = False
                Me.TextBox5.Enabled = False
                Me.TextBox6.Enabled = False
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = False
                Me.TextBox12.Enabled = False
                Me.TextBox11.Enabled = False
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 4
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = False
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = True
                Me.TextBox5.Enabled = False
                Me.TextBox6.Enabled = False
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = True
                Me.TextBox12.Enabled = False
                Me.TextBox11.Enabled = False
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 5
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = False
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = True
                Me.TextBox5.Enabled = True
                Me.TextBox6.Enabled = False
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = True
                Me.TextBox12.Enabled = True
                Me.TextBox11.Enabled = False
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 6
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = True
                Me.Label8.Enabled = False
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = True
                Me.TextBox5.Enabled = True
                Me.TextBox6.Enabled = True
                Me.TextBox7.Enabled = False
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = True
                Me.TextBox12.Enabled = True
                Me.TextBox11.Enabled = True
                Me.TextBox10.Enabled = False
                Me.TextBox9.Enabled = False
            Case 7
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = True
                Me.Label8.Enabled = True
                Me.Label9.Enabled = False
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = True
                Me.TextBox5.Enabled = True
                Me.TextBox6.Enabled = True
                Me.TextBox7.Enabled = True
                Me.TextBox8.Enabled = False
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = True
                Me.TextBox12.Enabled = True
                Me.TextBox11.Enabled = True
                Me.TextBox10.Enabled = True
                Me.TextBox9.Enabled = False
            ' Case Else takes a count of 8 or more, and also zero or a negative count, so all
            ' eight rows are enabled in each of those cases.
            Case Else
                Me.Label2.Enabled = True
                Me.Label3.Enabled = True
                Me.Label4.Enabled = True
                Me.Label5.Enabled = True
                Me.Label6.Enabled = True
                Me.Label7.Enabled = True
                Me.Label8.Enabled = True
                Me.Label9.Enabled = True
                Me.TextBox1.Enabled = True
                Me.TextBox2.Enabled = True
                Me.TextBox3.Enabled = True
                Me.TextBox4.Enabled = True
                Me.TextBox5.Enabled = True
                Me.TextBox6.Enabled = True
                Me.TextBox7.Enabled = True
                Me.TextBox8.Enabled = True
                Me.TextBox16.Enabled = True
                Me.TextBox15.Enabled = True
                Me.TextBox14.Enabled = True
                Me.TextBox13.Enabled = True
                Me.TextBox12.Enabled = True
                Me.TextBox11.Enabled = True
                Me.TextBox10.Enabled = True
                Me.TextBox9.Enabled = True
        End Select

        ' i only flags whether saved rows were found. Its value beyond zero or non-zero is never
        ' used.
        Dim i As Integer
        Dim myRow As DataRow
        i = 0

        Dim objTutti As DataTable
        ' All saved rows of the selected gara are read at once, for every squadra. Patterns are
        ' derived from the whole gara, not only from the squadra being edited.
        objTutti = GetTable("SELECT * FROM tab_odt_scorrere " & _
                  "WHERE gara=" & vg_gara_sel & _
                  " ORDER BY squadra ASC, serie ASC")
        ' Setting i here marks that saved rows exist. While i stays 0, the fallback below builds
        ' pattern 1 from the globals.
        If objTutti.Rows.Count > 0 Then
            i = 1
            Dim objTutti_sort As Data.DataTable

            ' ToTable with distinct set to True keeps one row per squadra value, and the sort
            ' gives a fixed order, so the lowest squadra always defines pattern 1. For example,
            ' squadre 4, 2, 2, 7 become 2, 4, 7.
            objTutti_sort = objTutti.DefaultView.ToTable(True, "squadra")
            Dim dv2 As DataView = objTutti_sort.DefaultView
            dv2.Sort = "squadra ASC"
            Dim sortDT2 As DataTable = dv2.ToTable
            If sortDT2.Rows.Count > 0 Then
                ' j walks the distinct squadre in ascending order. j = 0 seeds the first pattern,
                ' and each later j is either matched to an existing pattern or appended as a new
                ' one.
                For j = 0 To sortDT2.Rows.Count - 1
                    ' The first squadra seeds pattern 1 directly, with nothing to compare against.
                    ' If it is the squadra being edited, n_rotaz_corrente keeps its starting value
                    ' 1, which is already its pattern.
                    If j = 0 Then
                        For k = 1 To numero_di_serie
                            ' Only the first row returned for a squadra and serie is used, so
                            ' extra rows for the same pair are ignored. A serie with no row leaves
                            ' its slot at 0.
                            Dim myRows = objTutti.Select("squadra=" & sortDT2.Rows.Item(j).Item("squadra") & " AND serie=" & k)
                            If myRows.Length > 0 Then
                                myRow = myRows(0)
                                Select Case k
                                    Case 1
                                        ' Item returns an Object, and assigning it to the Integer
                                        ' array converts it, so the stored campo and giorno must
                                        ' be numeric.
                                        tipi_rotazioni_campo1(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno1(1) = myRow.Item("giorno")
                                    Case 2
                                        tipi_rotazioni_campo2(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno2(1) = myRow.Item("giorno")
                                    Case 3
                                        tipi_rotazioni_campo3(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno3(1) = myRow.Item("giorno")
                                    Case 4
                                        tipi_rotazioni_campo4(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno4(1) = myRow.Item("giorno")
                                    Case 5
                                        tipi_rotazioni_campo5(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno5(1) = myRow.Item("giorno")
                                    Case 6
                                        tipi_rotazioni_campo6(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno6(1) = myRow.Item("giorno")
                                    Case 7
                                        tipi_rotazioni_campo7(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno7(1) = myRow.Item("giorno")
                                    Case 8
                                        tipi_rotazioni_campo8(1) = myRow.Item("campo")
                                        tipi_rotazioni_giorno8(1) = myRow.Item("giorno")
                                End Select
                            End If
                        Next
                        ' Seeding the first squadra fixes the pattern count at 1 before any later
                        ' squadra is compared.
                        numero_rotazioni_esistenti = 1
                    Else
                        ' status stays 1 unless some existing pattern matches. A value above 0
                        ' after the loop means this squadra's series form a new pattern.
                        Dim status = 1
                        ' Each later squadra is compared against patterns 1 through
                        ' numero_rotazioni_esistenti in order, and the first match wins.
                        For n_rot = 1 To numero_rotazioni_esistenti
                            Dim coincide As Boolean = True
                            ' A squadra coincides with a pattern when every serie it has a row for
                            ' agrees on both campo and giorno. A serie with no row is skipped
                            ' rather than counted as different, so a squadra missing serie 2 still
                            ' matches a pattern that agrees on the others. For example, rows
                            ' (1,1),(3,1) match pattern (1,1),(3,1), but rows (1,1),(3,2) differ
                            ' in giorno and fail.
                            For k = 1 To numero_di_serie
                                Dim myRows = objTutti.Select("squadra=" & sortDT2.Rows.Item(j).Item("squadra") & " AND serie=" & k)
                                If myRows.Length > 0 Then
                                    myRow = myRows(0)
                                    Select Case k
                                        Case 1
                                            ' The Object from Item is compared by value with the
                                            ' Integer slot. Or evaluates both sides, and a
                                            ' difference in either campo or giorno fails the
                                            ' pattern.
                                            If myRow.Item("campo") <> tipi_rotazioni_campo1(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno1(n_rot) Then
                                                coincide = False
                                                ' This Exit For leaves the For k loop around the
                                                ' Select Case, ending the comparison with this
                                                ' pattern at the first mismatch. The outer loop then
                                                ' tries the next pattern.
                                                Exit For
                                            End If
                                        Case 2
                                            If myRow.Item("campo") <> tipi_rotazioni_campo2(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno2(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 3
                                            If myRow.Item("campo") <> tipi_rotazioni_campo3(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno3(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 4
                                            If myRow.Item("campo") <> tipi_rotazioni_campo4(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno4(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 5
                                            If myRow.Item("campo") <> tipi_rotazioni_campo5(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno5(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 6
                                            If myRow.Item("campo") <> tipi_rotazioni_campo6(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno6(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 7
                                            If myRow.Item("campo") <> tipi_rotazioni_campo7(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno7(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                        Case 8
                                            If myRow.Item("campo") <> tipi_rotazioni_campo8(n_rot) _
                                            Or myRow.Item("giorno") <> tipi_rotazioni_giorno8(n_rot) Then
                                                coincide = False
                                                Exit For
                                            End If
                                    End Select

                                End If
                            Next
                            ' status is cleared and the pattern loop is left at the first
                            ' coincidence. So a squadra that could match two patterns, through
                            ' skipped series, is counted under the lower number.
                            If coincide Then
                                status = 0
                                ' Only when the matched squadra is the one being edited does the
                                ' form record this pattern number as the one to show on opening.
                                If sortDT2.Rows.Item(j).Item("squadra") = _indice_aggiuntivo Then n_rotaz_corrente = n_rot
                                Exit For
                            End If
                        Next

                        ' No existing pattern matched, so this squadra's series become a new
                        ' pattern at the next index.
                        If status > 0 Then
                            numero_rotazioni_esistenti += 1
                            ' Records the new index as the opening pattern when the new pattern
                            ' came from the squadra being edited.
                            If sortDT2.Rows.Item(j).Item("squadra") = _indice_aggiuntivo Then n_rotaz_corrente = numero_rotazioni_esistenti
                            ' Every array is grown with Preserve to the new count. Earlier
                            ' patterns survive, all sixteen keep the same upper bound, and the new
                            ' slots start at 0, which a serie without a row then keeps. For
                            ' example, with 2 patterns found, a third distinct squadra grows each
                            ' array to upper bound 3 and fills index 3.
                            ReDim Preserve tipi_rotazioni_campo1(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno1(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo2(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno2(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo3(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno3(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo4(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno4(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo5(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno5(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo6(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno6(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo7(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno7(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_campo8(numero_rotazioni_esistenti)
                            ReDim Preserve tipi_rotazioni_giorno8(numero_rotazioni_esistenti)

                            ' Copies this squadra's series into the new index the same way pattern
                            ' 1 was seeded, stopping at numero_di_serie.
                            For k = 1 To numero_di_serie
                                Dim myRows = objTutti.Select("squadra=" & sortDT2.Rows.Item(j).Item("squadra") & " AND serie=" & k)
                                If myRows.Length > 0 Then
                                    myRow = myRows(0)
                                    Select Case k
                                        Case 1
                                            tipi_rotazioni_campo1(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno1(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 2
                                            tipi_rotazioni_campo2(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno2(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 3
                                            tipi_rotazioni_campo3(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno3(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 4
                                            tipi_rotazioni_campo4(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno4(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 5
                                            tipi_rotazioni_campo5(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno5(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 6
                                            tipi_rotazioni_campo6(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno6(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 7
                                            tipi_rotazioni_campo7(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno7(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                        Case 8
                                            tipi_rotazioni_campo8(numero_rotazioni_esistenti) = myRow.Item("campo")
                                            tipi_rotazioni_giorno8(numero_rotazioni_esistenti) = myRow.Item("giorno")
                                    End Select
                                End If
                            Next
                        End If
                    End If

                Next
            End If
        End If
        ' Reached only when the gara has no saved rows. Pattern 1 is then built from the twelve
        ' vg_campo_odt_usato globals. Each positive global, in numeric order, becomes the campo of
        ' the next serie, and every giorno is _indice_aggiuntivo1. Zero or negative globals are
        ' skipped without using up a serie.
        If i = 0 Then
            Dim k As Integer
            k = 1
            ' k is the next serie to fill. This first block has no numero_di_serie check because k
            ' is still 1 here, so serie 1 is filled whenever the first global is positive.
            If vg_campo_odt_usato1 > 0 Then
                Select Case k
                    Case 1
                        ' Select Case k sends the value to the arrays of serie k. Only index 1 is
                        ' written because the fallback builds a single pattern.
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato1
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                ' k advances only after a positive global has been used, so skipped globals leave
                ' no gaps between filled series.
                k += 1
            End If
            ' Later blocks stop filling once k passes numero_di_serie. For example, with 2 series
            ' and globals 1 to 4 equal to 0, 3, 0, 5, serie 1 gets campo 3, serie 2 gets campo 5,
            ' and the rest are skipped. And does not short-circuit here, but both sides are plain
            ' comparisons.
            If vg_campo_odt_usato2 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato2
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato3 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato3
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato4 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato4
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato5 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato5
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato6 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato6
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato7 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato7
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato8 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato8
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            ' When numero_di_serie exceeds 8, k can reach 9 or more in these later blocks. No Case
            ' matches such values, so nothing is stored for them.
            If vg_campo_odt_usato9 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato9
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato10 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato10
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato11 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato11
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            If vg_campo_odt_usato12 > 0 And k <= numero_di_serie Then
                Select Case k
                    Case 1
                        tipi_rotazioni_campo1(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno1(1) = _indice_aggiuntivo1
                    Case 2
                        tipi_rotazioni_campo2(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno2(1) = _indice_aggiuntivo1
                    Case 3
                        tipi_rotazioni_campo3(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno3(1) = _indice_aggiuntivo1
                    Case 4
                        tipi_rotazioni_campo4(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno4(1) = _indice_aggiuntivo1
                    Case 5
                        tipi_rotazioni_campo5(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno5(1) = _indice_aggiuntivo1
                    Case 6
                        tipi_rotazioni_campo6(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno6(1) = _indice_aggiuntivo1
                    Case 7
                        tipi_rotazioni_campo7(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno7(1) = _indice_aggiuntivo1
                    Case 8
                        tipi_rotazioni_campo8(1) = vg_campo_odt_usato12
                        tipi_rotazioni_giorno8(1) = _indice_aggiuntivo1
                End Select
                k += 1
            End If
            ' The fallback always yields exactly one pattern, so Button11 keeps showing the same
            ' values.
            numero_rotazioni_esistenti = 1

        End If
        ' The squad's own pattern is shown first, or pattern 1 when the squad has no saved rows.
        aggiorno_caselle(n_rotaz_corrente)

    End Sub

    ''' <summary>
    ''' The Leave handlers for the campo boxes work the same way. Val reads the leading number of
    ''' the text and gives 0 for empty or non-numeric text; the result is rounded to an Integer.
    ''' Then 0 becomes 1 and anything above 12 becomes 12, and only those two cases are changed. For
    ''' example, "15" gives 12, "" gives 1, "7b" gives 7 and "2.6" gives 3. TextBox1 is the campo of
    ''' serie 1.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        If IsDBNull(TextBox1.Text) Then TextBox1.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox1.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        ' Format n0 writes the value back as a whole number. For 1 to 12 no group separator
        ' appears, so the Val in FormClosing reads back exactly the value the user sees.
        Me.TextBox1.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The same bounds apply to the campo of serie 2, whose giorno partner is TextBox15.
    ''' </summary>
    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        If IsDBNull(TextBox2.Text) Then TextBox2.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox2.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox2.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 3, paired with TextBox14.
    ''' </summary>
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        If IsDBNull(TextBox3.Text) Then TextBox3.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox3.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox3.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 4, paired with TextBox13.
    ''' </summary>
    Private Sub TextBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        If IsDBNull(TextBox4.Text) Then TextBox4.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox4.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox4.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 5, paired with TextBox12.
    ''' </summary>
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        If IsDBNull(TextBox5.Text) Then TextBox5.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox5.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox5.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 6, paired with TextBox11.
    ''' </summary>
    Private Sub TextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
        If IsDBNull(TextBox6.Text) Then TextBox6.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox6.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox6.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 7, paired with TextBox10.
    ''' </summary>
    Private Sub TextBox7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Leave
        If IsDBNull(TextBox7.Text) Then TextBox7.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox7.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox7.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The campo of serie 8, paired with TextBox9; it is stored only when numero_di_serie is at
    ''' least 8.
    ''' </summary>
    Private Sub TextBox8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox8.Leave
        If IsDBNull(TextBox8.Text) Then TextBox8.Text = 1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox8.Text)
        If R_Numerico = 0 Then R_Numerico = 1
        If R_Numerico > 12 Then R_Numerico = 12
        Me.TextBox8.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The giorno boxes differ from the campo boxes: zero and any value above vg_giorni are both
    ''' replaced by _indice_aggiuntivo1 rather than clamped. For example, with vg_giorni 3 and a
    ''' default of 1, typing 5 gives 1, not 3. TextBox9 holds the giorno of serie 8.
    ''' </summary>
    Private Sub TextBox9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.Leave
        If IsDBNull(TextBox9.Text) Then TextBox9.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox9.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox9.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' The giorno of serie 7, paired with TextBox7, with the same fallback to the default day.
    ''' </summary>
    Private Sub TextBox10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox10.Leave
        If IsDBNull(TextBox10.Text) Then TextBox10.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox10.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox10.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 6, paired with TextBox6.
    ''' </summary>
    Private Sub TextBox11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox11.Leave
        If IsDBNull(TextBox11.Text) Then TextBox11.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox11.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox11.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 5, paired with TextBox5.
    ''' </summary>
    Private Sub TextBox12_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox12.Leave
        If IsDBNull(TextBox12.Text) Then TextBox12.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox12.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox12.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 4, paired with TextBox4.
    ''' </summary>
    Private Sub TextBox13_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox13.Leave
        If IsDBNull(TextBox13.Text) Then TextBox13.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox13.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox13.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 3, paired with TextBox3.
    ''' </summary>
    Private Sub TextBox14_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox14.Leave
        If IsDBNull(TextBox14.Text) Then TextBox14.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox14.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox14.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 2, paired with TextBox2.
    ''' </summary>
    Private Sub TextBox15_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox15.Leave
        If IsDBNull(TextBox15.Text) Then TextBox15.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox15.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox15.Text = String.Format("{0:n0}", R_Numerico)
    End Sub
    ''' <summary>
    ''' The giorno of serie 1, paired with TextBox1. This is the only pair FormClosing always saves.
    ''' </summary>
    Private Sub TextBox16_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox16.Leave
        If IsDBNull(TextBox16.Text) Then TextBox16.Text = _indice_aggiuntivo1
        'Controllo numerico se il dato inserito nella textbox  è un numero 
        Dim R_Numerico As Integer = Val(TextBox16.Text)
        If R_Numerico = 0 Then R_Numerico = _indice_aggiuntivo1
        If R_Numerico > vg_giorni Then R_Numerico = _indice_aggiuntivo1
        Me.TextBox16.Text = String.Format("{0:n0}", R_Numerico)
    End Sub

    ''' <summary>
    ''' Copies one pattern into all sixteen boxes, including disabled ones. n_rotaz must lie between
    ''' 1 and numero_rotazioni_esistenti, the arrays' shared upper bound; a larger value throws
    ''' IndexOutOfRangeException. Setting Text does not run the Leave handlers, so loaded values are
    ''' shown as stored, without bounding.
    ''' </summary>
    Private Sub aggiorno_caselle(ByVal n_rotaz As Integer)
        TextBox1.Text = tipi_rotazioni_campo1(n_rotaz)
        TextBox16.Text = tipi_rotazioni_giorno1(n_rotaz)
        TextBox2.Text = tipi_rotazioni_campo2(n_rotaz)
        TextBox15.Text = tipi_rotazioni_giorno2(n_rotaz)
        TextBox3.Text = tipi_rotazioni_campo3(n_rotaz)
        TextBox14.Text = tipi_rotazioni_giorno3(n_rotaz)
        TextBox4.Text = tipi_rotazioni_campo4(n_rotaz)
        TextBox13.Text = tipi_rotazioni_giorno4(n_rotaz)
        TextBox5.Text = tipi_rotazioni_campo5(n_rotaz)
        TextBox12.Text = tipi_rotazioni_giorno5(n_rotaz)
        TextBox6.Text = tipi_rotazioni_campo6(n_rotaz)
        TextBox11.Text = tipi_rotazioni_giorno6(n_rotaz)
        TextBox7.Text = tipi_rotazioni_campo7(n_rotaz)
        TextBox10.Text = tipi_rotazioni_giorno7(n_rotaz)
        TextBox8.Text = tipi_rotazioni_campo8(n_rotaz)
        TextBox9.Text = tipi_rotazioni_giorno8(n_rotaz)
    End Sub

    ''' <summary>
    ''' Steps to the next pattern and wraps after the last, so with 3 patterns the sequence is 1, 2,
    ''' 3, 1. The boxes are overwritten each time, so edits typed before clicking are lost.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        n_rotaz_corrente += 1
        If n_rotaz_corrente > numero_rotazioni_esistenti Then
            n_rotaz_corrente = 1
        End If
        aggiorno_caselle(n_rotaz_corrente)
    End Sub

    ''' <summary>
    ''' Opens the same help topic that Load sets for the form, chosen by vg_lingua, and does nothing
    ''' when the help file is missing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                Dim HIndex As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_REGOLE_SCORRIMENTO)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, HIndex)
            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                Dim HIndex As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RULES_FOR_SHOOTERS)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, HIndex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saving runs on every close, whatever the reason. Closing therefore always replaces this
    ''' squadra's rows for the selected gara with the current box values.
    ''' </summary>
    Private Sub F_G_FormaSquadre_scorrere_rot_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim parOperateDb_file As New parametri_operate_db

        ' The squadra's old rows are removed first so that it has one row per serie after the
        ' inserts. Without this, each close would add another set, and Load would still use only
        ' the first row of each squadra and serie.
        parOperateDb_file.query_operate = "DELETE FROM tab_odt_scorrere " & _
            "WHERE squadra = " & _indice_aggiuntivo & " AND gara=" & vg_gara_sel
        operate_db_multi(parOperateDb_file)


        ' A separate parameter object carries the inserts. It is reused for every serie by
        ' replacing query_operate before each call.
        Dim parOperateDb As New parametri_operate_db

        ' Serie 1 is inserted without any condition, even when numero_di_serie is 0.
        ' CInt(Val(text)) converts whatever each box holds at this moment.
        parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
            "(gara, squadra, serie, campo, giorno) " & _
            "values " & _
            "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 1 & ", " & CInt(Val(Me.TextBox1.Text)) & ", " & CInt(Val(Me.TextBox16.Text)) & ")"
        operate_db_multi(parOperateDb)
        ' Each further serie k is inserted only when numero_di_serie is at least k. Its campo
        ' comes from TextBox k and its giorno from TextBox 17 minus k, mirroring aggiorno_caselle.
        If numero_di_serie > 1 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 2 & ", " & CInt(Val(Me.TextBox2.Text)) & ", " & CInt(Val(Me.TextBox15.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 3 stores TextBox3 with TextBox14.
        If numero_di_serie > 2 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 3 & ", " & CInt(Val(Me.TextBox3.Text)) & ", " & CInt(Val(Me.TextBox14.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 4 stores TextBox4 with TextBox13.
        If numero_di_serie > 3 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 4 & ", " & CInt(Val(Me.TextBox4.Text)) & ", " & CInt(Val(Me.TextBox13.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 5 stores TextBox5 with TextBox12.
        If numero_di_serie > 4 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 5 & ", " & CInt(Val(Me.TextBox5.Text)) & ", " & CInt(Val(Me.TextBox12.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 6 stores TextBox6 with TextBox11.
        If numero_di_serie > 5 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 6 & ", " & CInt(Val(Me.TextBox6.Text)) & ", " & CInt(Val(Me.TextBox11.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 7 stores TextBox7 with TextBox10.
        If numero_di_serie > 6 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 7 & ", " & CInt(Val(Me.TextBox7.Text)) & ", " & CInt(Val(Me.TextBox10.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If
        ' Serie 8 is the last one saved, so a numero_di_serie above 8 still stores only eight
        ' rows.
        If numero_di_serie > 7 Then
            parOperateDb.query_operate = "INSERT INTO tab_odt_scorrere " & _
    "(gara, squadra, serie, campo, giorno) " & _
    "values " & _
    "(" & vg_gara_sel & ", " & _indice_aggiuntivo & ", " & 8 & ", " & CInt(Val(Me.TextBox8.Text)) & ", " & CInt(Val(Me.TextBox9.Text)) & ")"
            operate_db_multi(parOperateDb)
        End If

    End Sub


End Class
