' A WinForms user control that shows one range's mask: a grid of competitors, a set of counter
' labels, a title built from a range number, and a counter that two buttons step up and down. On
' load it resets the labels, loads a two-icon image list onto Label171, builds the grid columns,
' and composes the title from the number held in the hidden Label158 and a name lookup. Several
' labels hold numeric state as text, and Val parses them back. Shared globals (vg_tools,
' vg_flag_vis, vg_lett_num, flag_splash, label_giorno) decide the tooltips, the grid headers and
' the title format. Each button click changes Label159 and then calls aggiorna_griglia(0).
Partial Public Class C_Maschera_Campo
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' WithEvents on these control fields is what lets the Handles clauses below bind MyBase.Load,
    ''' Button3.Click and Button4.Click.
    ''' </summary>
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape13 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape12 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape11 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape10 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents LineShape14 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents Label171 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Piattelli1 As C_Piattelli
    Friend WithEvents Piattelli2 As C_Piattelli
    Friend WithEvents Piattelli3 As C_Piattelli
    Friend WithEvents Piattelli4 As C_Piattelli
    Friend WithEvents Piattelli5 As C_Piattelli
    Friend WithEvents Piattelli6 As C_Piattelli
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label2 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label3 As Label

    ''' <summary>
    ''' Al caricamnto del  campo setta dei DEFAULT
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Maschera_Campo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The progress bar starts hidden whenever the control loads.
        ProgressBar1.Visible = False
        ' The reset runs before the splash message is shown, and the message reads Label158.Text,
        ' which the reset hides but does not change.
        aggiorna_tutto_griglia()
        ' The splash bar is only updated when flag_splash is 0.
        If flag_splash = 0 Then
            Splash.ShowBar("UpDate Range Mask " & Label158.Text)
        End If

    End Sub

    Sub aggiorna_tutto_griglia()


        Label160.Text = Resources.Master.Resources.stringhe.Generic_Batteria & ":"
        Label162.Text = Resources.Master.Resources.stringhe.Generic_Squadra & "/" & Resources.Master.Resources.stringhe.Generic_Serie
        ' label_giorno is a shared variable, not a control, so this sets the day prefix for any
        ' other code that reads it.
        label_giorno = Resources.Master.Resources.stringhe.Generic_Giorno & ": "
        Label170.Text = Resources.Master.Resources.stringhe.Generic_Allenamento

        ' Tooltips on the two buttons and Label170 are attached only when vg_tools is 1.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.maschera_msg1)
            ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.maschera_msg1)
            ToolTip1.SetToolTip(Label170, Resources.Master.Resources.stringhe.maschera_msg2)

        End If

        Label170.BackColor = Color.Red

        Label161.Text = ""
        Label163.Text = ""
        Label169.Text = ""
        Label1.Text = ""

        ' These counters get the Integer 0, which implicit conversion turns into the text "0", so
        ' a later Val reads them back as 0.
        Label151.Text = 0
        Label152.Text = 0
        Label153.Text = 0
        Label154.Text = 0
        Label155.Text = 0
        Label156.Text = 0

        Label3.Text = ""

        ' The icons are copied into new Bitmaps so that each file image can be disposed by Using.
        ' The list is built before the old one is disposed, so the label never points at a
        ' disposed list. Index 0 is delete.ico and index 1 is check.ico.
        Dim images As New ImageList()
        Dim vecchie As ImageList = Label171.ImageList
        Using img As Drawing.Image = Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "delete.ico"))
            images.Images.Add(New Drawing.Bitmap(img))
        End Using
        Using img As Drawing.Image = Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "check.ico"))
            images.Images.Add(New Drawing.Bitmap(img))
        End Using
        Label171.ImageList = images
        If vecchie IsNot Nothing Then
            vecchie.Dispose()
        End If
        ' Index 0 makes the label show delete.ico at start.
        Label171.ImageIndex = 0

        ' Mode 1 picks the result-grid layout; any other mode picks the code/currency layout.
        aggiusto_griglia_nomi(1)

        aggiorno_nome_campo(1)

    End Sub
    Sub aggiusto_griglia_nomi(ByVal modalita As Integer)
        Dim colonne As Integer
        Dim nomi_colonne As String
        Dim larghezza_colonne As String
        Dim tablestyle As String = ""

        colonne = 4
        ' The names, headers and widths are semicolon lists that are matched by position, so all
        ' three must keep the same column order.
        nomi_colonne = "pedana;bib;nome;naz;tot_qual"

        Select Case modalita

            Case 1
                larghezza_colonne = "15;35;95;45;30"
                ' The flag values come in pairs (0/10, 1/11, 2/12, 3/13) that only change the
                ' fourth header. Any other value leaves tablestyle empty.
                Select Case vg_flag_vis

                    Case 0, 10
                        tablestyle = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 1, 11
                        tablestyle = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 2, 12
                        tablestyle = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cq & ";" & Resources.Master.Resources.stringhe.intest_res
                    Case 3, 13
                        tablestyle = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.intest_res

                End Select

            Case Else
                ' In this layout the fifth column has width 0 and an empty header, and the fourth
                ' header is the currency text from vg_valuta.
                larghezza_colonne = "15;35;85;85;0"

                tablestyle = Resources.Master.Resources.stringhe.intest_p & ";" & Resources.Master.Resources.stringhe.Generic_Codice & ";" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & vg_valuta & ";" & ""

        End Select

        Dim flessibile As Integer = 0

        ' The columns are cleared before crea_colonne rebuilds them, so repeated calls do not
        ' stack duplicate columns.
        DataGridView1.Columns.Clear()
        crea_colonne(DataGridView1, colonne, nomi_colonne, tablestyle, larghezza_colonne, flessibile)

        ' Cells(4) is the fifth column. A value of 1 or 17 turns it green; Or evaluates both
        ' comparisons, since it does not short-circuit.
        If modalita > 0 Then
            For Each riga As DataGridViewRow In DataGridView1.Rows
                If riga.Cells(4).Value = 1 Or riga.Cells(4).Value = 17 Then
                    riga.Cells(4).Style.ForeColor = Color.Green
                End If
            Next

        End If

    End Sub

    Private Sub aggiorno_nome_campo(ByVal giorno As Integer)
        ' Label158 is hidden because it only stores the range number that the title is built from.
        Label158.Visible = False
        Label2.Visible = False

        ' A 1-based letter table: Mid with start Val(Label158.Text) picks one letter, so 3 gives
        ' "C". A number above 12 yields "", and Val of non-numeric text gives 0, which Mid rejects
        ' as a start.
        Dim id_nome_c As String = "ABCDEFGHIJKL"
        Dim letto As String
        ' The range number and the day go to nome_campo; an empty result means no name is stored.
        letto = nome_campo(Val(Label158.Text), giorno)

        ' When vg_lett_num is 0 the number is shown, otherwise its letter. For example, range "2"
        ' with the name "Trap Range East" gives "2-Trap Range" or "B-Trap Range", because Mid
        ' keeps only the first 10 characters.
        If vg_lett_num = 0 Then
            If letto = "" Then
                Label157.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & Label158.Text
            Else
                Label157.Text = Label158.Text & "-" & Mid(letto, 1, 10)
            End If
        Else
            If letto = "" Then
                Label157.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & Mid(id_nome_c, Val(Label158.Text), 1)
            Else
                Label157.Text = Mid(id_nome_c, Val(Label158.Text), 1) & "-" & Mid(letto, 1, 10)
            End If


        End If


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' There is no upper limit. An empty label parses as 0, so the first click shows 1.
        Label159.Text = Val(Label159.Text) + 1
        aggiorna_griglia(0)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Going down from 1 gives 0, which the check below lifts back to 1. Only an exact result
        ' of 0 is clamped.
        Label159.Text = Val(Label159.Text) - 1

        If Val(Label159.Text) = 0 Then
            Label159.Text = 1
        End If


        aggiorna_griglia(0)


    End Sub


End Class
