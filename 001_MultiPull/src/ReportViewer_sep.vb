' Shows one of several printable reports in an embedded ActiveReports viewer, with the report kind
' given as a string to the constructor. On load, a Select Case on that string relabels, hides and
' moves the shared input controls so only the ones that kind needs stay visible, and then gives
' one of them focus. Button2 and Button3 branch on the same string. Button2 sorts the rows of
' ds_tiratori and builds Bib output either as one A4 report or as A5 pages produced in pairs.
' Button3 either hands off to stampa_statino or fills a one-row table for Diploma_Generico.
' Choices made in modal dialogs come back through module-level variables such as appo_num and
' appo, which the handlers read right after each dialog closes.
Partial Public Class ReportViewer_sep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are shared across report kinds. Load relabels, hides or moves them, so the same
    ''' Button1, Label8 or C_Mask1 plays a different role depending on the kind being shown.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents C_Mask1 As Multi_Pull.C_Mask
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents C_Mask3 As Multi_Pull.C_Mask
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents C_Mask2 As Multi_Pull.C_Mask
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Viewer1 As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label

    ''' <summary>
    ''' Set once by the constructor. It drives the layout chosen in Load and the branch taken in
    ''' Button2_Click and Button3_Click, and it is compared as an exact, case-sensitive string.
    ''' </summary>
    Private _report_da_vedere As String = String.Empty
    ''' <summary>
    ''' Initialised with Nothing, which for an Integer is 0. The constructor overwrites it, and it
    ''' is read only as the first argument to stampa_statino.
    ''' </summary>
    Private _indice_aggiuntivo As Integer = Nothing
    ''' <summary>
    ''' Passed unchanged as the second argument of stampa_statino in the Statini branch.
    ''' </summary>
    Private _stringa_aggiuntiva As String = String.Empty

    ''' <summary>
    ''' Stores the three arguments after InitializeComponent so the controls exist before Load runs.
    ''' Nothing is validated, and a report name with no matching Case in Load leaves every control
    ''' as designed.
    ''' </summary>
    Public Sub New(ByVal Report_da_vedere As String, ByVal Indice_Aggiuntivo As Integer, ByVal Stringa_Aggiuntiva As String)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _report_da_vedere = Report_da_vedere
        _indice_aggiuntivo = Indice_Aggiuntivo
        _stringa_aggiuntiva = Stringa_Aggiuntiva
    End Sub

    Private Sub ReportViewer_sep_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Turns off Timer1 on epmenu before the layout is built. Nothing in this class turns it
        ' back on.
        epmenu.Timer1.Enabled = False
        Me.Text = "Multi-Pull - " & Resources.Master.Resources.stringhe.Generic_Stampa
        Dim icoLocale As Icon = My.Resources.cerchi_new
        Me.Icon = icoLocale

        ' Each Case keeps one set of inputs: the controls it needs get text and tooltips, the rest
        ' are hidden, and the remaining group box is usually moved to (10, 3) to fill the space of
        ' the hidden groups. There is no Case Else, so an unmatched name keeps the designer
        ' layout.
        Select Case _report_da_vedere
            ' Dorsale keeps GroupBox1, GroupBox2, Label8, C_Mask1 and Buttons 1 and 2. Button2 is
            ' the one whose click leads to stampa_dorsali.
            Case "Dorsale"
                Label8.Text = Resources.Master.Resources.stringhe.intest_dor
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
                Button2.Text = Resources.Master.Resources.stringhe.Generic_Stampa & "..."
                GroupBox1.Text = Resources.Master.Resources.stringhe.F_C_Report32 '"Parametri"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report33 '"Selezione per"
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report34)
                GroupBox3.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask2.Visible = False
                C_Mask3.Visible = False
                Button3.Visible = False
                Button4.Visible = False
                TextBox1.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                ' Select is called only when CanSelect is true, which is not the case for a hidden
                ' or disabled control. Focus is skipped rather than attempted on an unavailable
                ' input, and the same guard is repeated in every Case.
                If C_Mask1.CanSelect Then
                    C_Mask1.Select()
                End If
            ' Tavoli keeps only GroupBox3, with C_Mask2, C_Mask3, their labels and Button4, and
            ' lifts that group to the top-left corner.
            Case "Tavoli"
                GroupBox3.Text = Resources.Master.Resources.stringhe.F_C_Report37 '"Selezione per"
                Label1.Text = Resources.Master.Resources.stringhe.F_C_Report38 & ": "
                Label2.Text = Resources.Master.Resources.stringhe.F_C_Report39 & ": "
                Button4.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                ToolTip1.SetToolTip(Label1, Resources.Master.Resources.stringhe.F_C_Report40)
                ToolTip1.SetToolTip(Label2, Resources.Master.Resources.stringhe.F_C_Report41)
                ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.F_C_Report42)
                GroupBox1.Visible = False
                GroupBox2.Visible = False
                Button1.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Label8.Visible = False
                C_Mask1.Visible = False
                TextBox1.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                GroupBox3.Location = New Point(10, 3)
                If C_Mask2.CanSelect Then
                    C_Mask2.Select()
                End If
            ' Menu_Campo places GroupBox2 (Label8 and TextBox2) on the left and GroupBox3 (Label1
            ' and C_Mask2) at x = 294, so the two groups sit side by side.
            Case "Menu_Campo"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report43 'Selezione
                GroupBox3.Text = Resources.Master.Resources.stringhe.F_C_Report57 'giornata
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": "
                Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": "
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                ToolTip1.SetToolTip(Label8, Resources.Master.Resources.stringhe.F_C_Report44)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report45)
                GroupBox1.Visible = False
                Button4.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                C_Mask1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                Label3.Visible = False
                ' vg_lett_num picks the starting value of TextBox2: 0 gives the digit "1", and any
                ' other value gives the letter "A".
                If vg_lett_num = 0 Then
                    TextBox2.Text = "1"
                Else
                    TextBox2.Text = "A"
                End If
                TextBox1.Visible = False
                '-------------------
                GroupBox3.Visible = True
                Label1.Visible = True
                GroupBox3.Location = New Point(294, 3)
                GroupBox3.Size = New Size(200, 52)
                C_Mask2.Visible = True
                ' The integer 1 is converted to the string "1" on assignment, so C_Mask2 starts at
                ' 1.
                C_Mask2.MaskedTextBox1.Text = 1 '"Giornata: "
                GroupBox2.Location = New Point(10, 3)
                TextBox2.Location = New Point(80, 21)
                TextBox2.Size = New Size(40, 20)
                If TextBox2.CanSelect Then
                    TextBox2.Select()
                End If

            ' Statini, Diploma_Giudice and Diploma_Sponsor share one layout: only GroupBox1 with
            ' TextBox1 and Button3, with TextBox1 moved to (26, 21) and sized 100 x 20. They
            ' differ only in captions and tooltips, and Button3_Click decides what each one does.
            Case "Statini"
                GroupBox1.Text = Resources.Master.Resources.stringhe.F_C_Report46
                Button3.Text = Resources.Master.Resources.stringhe.Generic_Ricerca
                ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_C_Report47)
                ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_C_Report48)
                GroupBox2.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button1.Visible = False
                Button4.Visible = False
                Label8.Visible = False
                C_Mask1.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                TextBox1.Location = New Point(26, 21)
                TextBox1.Size = New Size(100, 20)
                If TextBox1.CanSelect Then
                    TextBox1.Select()
                End If
            Case "Diploma_Giudice"
                GroupBox1.Text = Resources.Master.Resources.stringhe.F_C_Report49
                Button3.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_C_Report50)
                ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox2.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button1.Visible = False
                Button4.Visible = False
                Label8.Visible = False
                C_Mask1.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                TextBox1.Location = New Point(26, 21)
                TextBox1.Size = New Size(100, 20)
                If TextBox1.CanSelect Then
                    TextBox1.Select()
                End If
            ' Diploma_Tiratore uses the GroupBox2 set (Label8, C_Mask1, Button1) rather than the
            ' TextBox1 and Button3 set used by the other two diplomas.
            Case "Diploma_Tiratore"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report52
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Pettorale & ": "
                ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_C_Report53)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox1.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Button4.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                GroupBox2.Location = New Point(10, 3)
                If C_Mask1.CanSelect Then
                    C_Mask1.Select()
                End If
            Case "Diploma_Sponsor"
                GroupBox1.Text = Resources.Master.Resources.stringhe.F_C_Report54
                Button3.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_C_Report55)
                ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox2.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button1.Visible = False
                Button4.Visible = False
                Label8.Visible = False
                C_Mask1.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                TextBox1.Location = New Point(26, 21)
                TextBox1.Size = New Size(100, 20)
                If TextBox1.CanSelect Then
                    TextBox1.Select()
                End If
            ' Both names share this layout. C_Mask1 receives a tooltip but is hidden below, so the
            ' visible inputs are TextBox2, seeded as in Menu_Campo, and Button1.
            Case "Statino_bianco", "Statino_medals"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report43 'Selezione
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": "
                ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_C_Report56)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox1.Visible = False
                GroupBox3.Visible = False
                Button4.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                Label3.Visible = False
                C_Mask1.Visible = False
                C_Mask2.Visible = False
                C_Mask3.Visible = False
                If vg_lett_num = 0 Then
                    TextBox2.Text = "1"
                Else
                    TextBox2.Text = "A"
                End If
                TextBox1.Visible = False
                GroupBox2.Location = New Point(10, 3)
                TextBox2.Location = New Point(80, 21)
                TextBox2.Size = New Size(40, 20)
                If TextBox2.CanSelect Then
                    TextBox2.Select()
                End If
            ' time_table keeps only GroupBox2 with Label8, C_Mask1 and Button1, and C_Mask1 starts
            ' at 1.
            Case "time_table"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report57 'giornata
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": "
                ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_C_Report58)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox1.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Button4.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                GroupBox2.Location = New Point(10, 3)
                C_Mask1.MaskedTextBox1.Text = 1
                If C_Mask1.CanSelect Then
                    C_Mask1.Select()
                End If
            ' Lays out a single row inside GroupBox2: TextBox2 at x 80, Label3 at 144, C_Mask1 at
            ' 211 and Button1 at 285. The group is widened to 400 so all four fit.
            Case "riassunto_per_campi"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report43 'Selezione
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Campo
                Label3.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": "
                ToolTip1.SetToolTip(TextBox2, Resources.Master.Resources.stringhe.F_C_Report59)
                ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_C_Report60)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report51)
                GroupBox1.Visible = False
                GroupBox3.Visible = False
                TextBox1.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Button4.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask2.Visible = False
                C_Mask3.Visible = False
                If vg_lett_num = 0 Then
                    TextBox2.Text = "1"
                Else
                    TextBox2.Text = "A"
                End If
                C_Mask1.MaskedTextBox1.Text = 1
                GroupBox2.Location = New Point(10, 3)
                GroupBox2.Size = New Point(400, 52)
                TextBox2.Location = New Point(80, 21)
                TextBox2.Size = New Size(40, 20)
                Label3.Location = New Point(144, 23)
                C_Mask1.Location = New Point(211, 22)
                Button1.Location = New Point(285, 19)
                If TextBox2.CanSelect Then
                    TextBox2.Select()
                End If
            ' The three names share the time_table layout, with C_Mask1 starting at 1. TextBox1
            ' gets a tooltip and is not hidden in this Case.
            Case "frontespizio_nazioni", "presidente", "jury"
                GroupBox2.Text = Resources.Master.Resources.stringhe.F_C_Report57 'giornata
                Button1.Text = Resources.Master.Resources.stringhe.Generic_Stampa
                Label8.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": "
                ToolTip1.SetToolTip(C_Mask1, Resources.Master.Resources.stringhe.F_C_Report60)
                ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_C_Report51)
                ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_C_Report61)
                GroupBox1.Visible = False
                GroupBox3.Visible = False
                Button2.Visible = False
                Button3.Visible = False
                Button4.Visible = False
                Label1.Visible = False
                Label2.Visible = False
                C_Mask3.Visible = False
                C_Mask2.Visible = False
                TextBox2.Visible = False
                Label3.Visible = False
                GroupBox2.Location = New Point(10, 3)
                C_Mask1.MaskedTextBox1.Text = 1
                If C_Mask1.CanSelect Then
                    C_Mask1.Select()
                End If
                ' Only jury departs from the shared layout. TextBox2, hidden a few lines above, is
                ' shown again at x 270 with size 90 x 19, and GroupBox2 is widened to 390 to hold
                ' it.
                Select Case _report_da_vedere
                    Case "jury"
                        TextBox2.Visible = True
                        GroupBox2.Size = New Point(390, 52)
                        TextBox2.Location = New Point(270, 21)
                        TextBox2.Size = New Point(90, 19)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Only Dorsale acts here. The wait cursor covers both dialogs and the report build and is
    ''' reset to Arrow at the end.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Cursor = Cursors.WaitCursor
        Select Case _report_da_vedere
            Case "Dorsale"

                ' Scelta_Sort is modal. Whatever appo_num holds once it closes is passed on as the
                ' sort choice.
                Scelta_Sort.ShowDialog()

                stampa_dorsali(appo_num)
        End Select

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds Bib output for the rows of ds_tiratori whose gara equals vg_gara_sel. tutti_uno picks
    ''' the sort, and a second modal question then picks the format. With A4 (appo_num = 0), one Bib
    ''' report runs over the sorted view. With any other value, one BibA52 runs per pair of rows and
    ''' its pages are gathered into a BibA5 document.
    ''' </summary>
    Private Sub stampa_dorsali(ByVal tutti_uno As Integer)
        Dim dialog_report_A4 As Bib
        dialog_report_A4 = New Bib()

        Dim personal_book As BibA5
        personal_book = New BibA5()
        Dim dt_sel_sort As New DataTable

        Dim rows() As DataRow

        ' The filter is built by string concatenation, so vg_gara_sel must render as a value
        ' DataTable.Select accepts for gara, for example gara=3.
        rows = ds_tiratori.Select("gara=" & vg_gara_sel)

        ' CopyToDataTable throws on an empty row array. With no matching rows, nothing is built or
        ' shown, and only the empty initial table is disposed.
        If rows.Length > 0 Then
            dt_sel_sort = rows.CopyToDataTable()
            Dim dttopriv As DataView = dt_sel_sort.DefaultView

            ' For example, tutti_uno = 2 sorts by cat then nome, and 5 sorts by tessera alone. A
            ' value of 0, or any value outside 1 to 6, falls through to plain nome order.
            Select Case tutti_uno
                Case 1
                    dttopriv.Sort = "bib ASC" 'personalizzato
                Case 2
                    dttopriv.Sort = "cat ASC, nome ASC" 'categoria
                Case 3
                    dttopriv.Sort = "qua ASC, nome ASC" 'qualifica
                Case 4
                    dttopriv.Sort = "clu ASC, nome ASC" 'club
                Case 5
                    dttopriv.Sort = "tessera ASC"
                Case 6
                    dttopriv.Sort = "naz ASC, nome ASC" 'nazione
                Case Else
                    dttopriv.Sort = "nome ASC" 'alfabetico
            End Select

            Dim msrg As String
            Dim tipo_msg As Integer
            Dim msglog As String
            Dim credito As String
            Dim st_button1 As String
            Dim st_button2 As String
            msrg = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
            tipo_msg = 1
            msglog = Resources.Master.Resources.stringhe.F_Report_vert_orizz
            credito = ""
            st_button1 = "A4"
            st_button2 = "A5"

            'N.B. NOME FORM, TESTO, TIPO MSG
            Dim d_tipo_s_n As New U_MsgBox_sino(msrg, tipo_msg, msglog, credito, st_button1, st_button2)

            ' U_MsgBox_sino is shown with "A4" and "A5" as button captions. Afterwards appo_num is
            ' read again, now as the format answer, so the sort value it carried earlier is no
            ' longer used.
            d_tipo_s_n.ShowDialog()

            If appo_num = 0 Then
                ' The A4 report is bound to the sorted DataView, so rows print in the order chosen
                ' above.
                dialog_report_A4.DataSource = dttopriv
                Viewer1.Document = dialog_report_A4.Document
                dialog_report_A4.Document.Printer.PrinterName = ""
                dialog_report_A4.Run()

            Else
                Dim App_data_table As DataTable
                ' ToTable copies the view in its sorted order, so the row indices below follow the
                ' chosen sort.
                App_data_table = dttopriv.ToTable

                If App_data_table.Rows.Count > 0 Then
                    ' Rows are taken two at a time. With 5 rows, i takes the values 0, 2 and 4,
                    ' giving the pairs (0,1) and (2,3). At i = 4 the check 5 > 4 sets appo_num2 to
                    ' 0 for the lone last row.
                    For i As Integer = 0 To App_data_table.Rows.Count - 1 Step 2

                        ' A new BibA52 is created for each pair and no DataSource is set on it.
                        ' The only values changed right before Run are appo_num1 and appo_num2,
                        ' taken from the bib column.
                        Dim dialog_report_A52 As BibA52
                        dialog_report_A52 = New BibA52()
                        appo_num1 = App_data_table.Rows(i)("bib")

                        If i + 1 > App_data_table.Rows.Count - 1 Then
                            'AZZERO
                            appo_num2 = 0
                        Else
                            appo_num2 = App_data_table.Rows(i + 1)("bib")
                        End If
                        dialog_report_A52.Document.Printer.PrinterName = ""
                        dialog_report_A52.Run()

                        ' Every page of the pair's document is appended to personal_book, so the
                        ' final document holds all pairs in sort order.
                        For j As Integer = 0 To dialog_report_A52.Document.Pages.Count - 1
                            personal_book.Document.Pages.Add(dialog_report_A52.Document.Pages(j))
                        Next

                        ' Viewer1 is pointed again at the same, growing personal_book document
                        ' after each pair.
                        Viewer1.Document = personal_book.Document
                    Next

                End If

            End If
        End If
        ' Runs whether or not rows matched. dt_sel_sort is either the copy made above or the empty
        ' table created at its declaration.
        dt_sel_sort.Dispose()
        dt_sel_sort = Nothing

    End Sub

    ''' <summary>
    ''' Handles the three TextBox1 and Button3 layouts. Statini prints through stampa_statino, while
    ''' the two diplomas build a one-row table for Diploma_Generico.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Cursor = Cursors.WaitCursor
        Select Case _report_da_vedere
            Case "Statini"
                ' F_G_DataStatini is modal. If appo is empty afterwards, only a message is shown
                ' and nothing is printed.
                F_G_DataStatini.ShowDialog()
                If appo = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg1, MsgBoxStyle.Information, "Multi-Pull")
                Else
                    TextBox1.Text = appo
                    ' Refresh repaints the form so TextBox1 shows the chosen value before
                    ' stampa_statino runs on the UI thread.
                    Me.Refresh()
                    stampa_statino(_indice_aggiuntivo, _stringa_aggiuntiva)
                End If
            Case "Diploma_Giudice"

                ' An empty TextBox1 stops here with a message. Any other text, including only
                ' spaces, is printed as the name.
                If TextBox1.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg2, MsgBoxStyle.Information, "Multi-Pull")
                Else
                    Dim Report As New Diploma_Generico

                    ' Clear removes earlier rows but keeps the columns, so each column is added
                    ' only when absent; adding an existing column name again would throw
                    ' DuplicateNameException. As a result the table holds exactly one row after
                    ' each click.
                    dt_appoggio_report.Clear()
                    If Not (dt_appoggio_report.Columns.Contains("attestato")) Then
                        dt_appoggio_report.Columns.Add("attestato")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("premessa")) Then
                        dt_appoggio_report.Columns.Add("premessa")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("nome")) Then
                        dt_appoggio_report.Columns.Add("nome")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("che_fa")) Then
                        dt_appoggio_report.Columns.Add("che_fa")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("presidente")) Then
                        dt_appoggio_report.Columns.Add("presidente")
                    End If


                    Dim dt_row As DataRow
                    dt_row = dt_appoggio_report.NewRow()

                    ' The row mixes the typed name with localized strings: premessa ends with ": "
                    ' and che_fa has one space on each side.
                    dt_row("nome") = TextBox1.Text
                    dt_row("attestato") = Resources.Master.Resources.stringhe.Generic_ATTESTATO
                    dt_row("premessa") = Resources.Master.Resources.stringhe.F_C_Report65 & ": "
                    dt_row("che_fa") = " " & Resources.Master.Resources.stringhe.F_C_Report66 & " "
                    dt_row("presidente") = Resources.Master.Resources.stringhe.Generic_Presidente

                    dt_appoggio_report.Rows.Add(dt_row)
                    ' AcceptChanges marks the new row as Unchanged before the table is bound.
                    dt_appoggio_report.AcceptChanges()


                    ' Viewer1 receives the report's Document before Run, and Run then fills it
                    ' from the one-row table.
                    Report.DataSource = dt_appoggio_report
                    Viewer1.Document = Report.Document
                    Report.Document.Printer.PrinterName = ""

                    Report.Run()
                End If
            ' Same flow as Diploma_Giudice on the shared dt_appoggio_report. Only F_C_Report67,
            ' F_C_Report68 and the empty-name message differ, and che_fa here has no trailing
            ' space.
            Case "Diploma_Sponsor"

                If TextBox1.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg3, MsgBoxStyle.Information, "Multi-Pull")
                Else
                    Dim Report_generico As New Diploma_Generico

                    dt_appoggio_report.Clear()
                    If Not (dt_appoggio_report.Columns.Contains("attestato")) Then
                        dt_appoggio_report.Columns.Add("attestato")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("premessa")) Then
                        dt_appoggio_report.Columns.Add("premessa")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("nome")) Then
                        dt_appoggio_report.Columns.Add("nome")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("che_fa")) Then
                        dt_appoggio_report.Columns.Add("che_fa")
                    End If
                    If Not (dt_appoggio_report.Columns.Contains("presidente")) Then
                        dt_appoggio_report.Columns.Add("presidente")
                    End If


                    Dim dt_row As DataRow
                    dt_row = dt_appoggio_report.NewRow()

                    dt_row("nome") = TextBox1.Text
                    dt_row("attestato") = Resources.Master.Resources.stringhe.Generic_ATTESTATO
                    dt_row("premessa") = Resources.Master.Resources.stringhe.F_C_Report67 & ": "
                    dt_row("che_fa") = " " & Resources.Master.Resources.stringhe.F_C_Report68
                    dt_row("presidente") = Resources.Master.Resources.stringhe.Generic_Presidente

                    dt_appoggio_report.Rows.Add(dt_row)
                    dt_appoggio_report.AcceptChanges()


                    Report_generico.DataSource = dt_appoggio_report
                    Viewer1.Document = Report_generico.Document
                    Report_generico.Document.Printer.PrinterName = ""
                    Report_generico.Run()
                End If
        End Select

        ' Reached after every branch, including the ones that only showed a message.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
