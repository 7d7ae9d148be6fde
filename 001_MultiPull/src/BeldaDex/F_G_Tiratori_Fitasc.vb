' Shows the criteria and amounts for the shooters of a competition, with one button that switches
' between several views of four shared grids. Button11_Click moves vista_criteri to the next view
' and calls aggiorna_criteri. That method rebuilds the grid columns through
' U_UtilitaGrid.crea_colonne, binds each grid to one of the dt_criterio tables and sets the four
' captions from criterio_tiratore. The globals vg_flag_vis and vg_tipo_gara decide which tables go
' into which view and whether the team view exists. Separately, formatta_eco turns three amount
' fields into two-decimal text and writes their sum to Label13.
Imports Multi_Pull
Imports log4net
Imports System.IO
Imports MySql.Data.MySqlClient
Imports System.Resources
Namespace Global.BeldaDex
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index of the view on show: 0 and 1 are criteria views, and 2 is the team view. Only
    ''' Button11_Click changes it, and aggiorna_criteri reads it.
    ''' </summary>
    Private vista_criteri As Integer
    ''' <summary>
    ''' Captions read at indexes 1 to 8, so the array needs at least nine elements. Index 3 also
    ''' names the flag image file.
    ''' </summary>
    Private criterio_tiratore As String()
    ''' <summary>
    ''' Eight tables, each bound to one grid as its DataSource. With either value of vg_flag_vis,
    ''' each table appears in exactly one of views 0 and 1: tables 1 to 4 and 5 to 8 when the flag
    ''' is 3 or 13, and tables 1, 2, 4, 5 and 3, 6, 7, 8 otherwise.
    ''' </summary>
    Private dt_criterio1 As DataTable
    Private dt_criterio2 As DataTable
    Private dt_criterio3 As DataTable
    Private dt_criterio4 As DataTable
    Private dt_criterio5 As DataTable
    Private dt_criterio6 As DataTable
    Private dt_criterio7 As DataTable
    Private dt_criterio8 As DataTable
    ''' <summary>
    ''' Formatted to two decimals by formatta_eco together with the three masks, but left out of the
    ''' Label13 total.
    ''' </summary>
    Private reintegro_CMASK7 As String

    ''' <summary>
    ''' The three amounts that formatta_eco normalizes and adds up.
    ''' </summary>
    Friend WithEvents C_Mask3 As BeldaDex.C_Mask
    Friend WithEvents C_Mask2 As BeldaDex.C_Mask
    Friend WithEvents C_Mask1 As BeldaDex.C_Mask
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    ''' <summary>
    ''' The four grids reused by every view. Their columns are rebuilt each time aggiorna_criteri
    ''' runs.
    ''' </summary>
    Friend WithEvents DataGridView7 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView6 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Holds the flag image, which is shown only when the nation grid is in the current view and
    ''' its file exists.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These buttons, labels 46 to 49 and the listed picture boxes are hidden in views 0 and 1.
    ''' View 2 makes the two buttons and the four labels visible again.
    ''' </summary>
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shows the sum of the three masks with two decimals.
    ''' </summary>
    Friend WithEvents Label13 As System.Windows.Forms.Label

    ''' <summary>
    ''' Rewrites each amount as two-decimal text before adding them, so the sum below always parses
    ''' valid numbers.
    ''' </summary>
    Private Sub formatta_eco()
        Dim totale As Double
        Dim totale_eco As Double
        If Not IsDBNull(C_Mask1.MaskedTextBox1.Text) Then
            ' conv_stringa_double reads the group and decimal separators that "{0:n2}" writes;
            ' text that is no number (such as "---") counts as 0.
            Dim n_temp As Double = If(IsNumeric(C_Mask1.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask1.MaskedTextBox1.Text), 0)
            ' The "n2" format uses the current culture, so in an en-US culture 1234.5 becomes
            ' "1,234.50".
            C_Mask1.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        If Not IsDBNull(C_Mask2.MaskedTextBox1.Text) Then
            Dim n_temp As Double = If(IsNumeric(C_Mask2.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask2.MaskedTextBox1.Text), 0)
            C_Mask2.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        If Not IsDBNull(C_Mask3.MaskedTextBox1.Text) Then
            Dim n_temp As Double = If(IsNumeric(C_Mask3.MaskedTextBox1.Text), CsvUtil.conv_stringa_double(C_Mask3.MaskedTextBox1.Text), 0)
            C_Mask3.MaskedTextBox1.Text = String.Format("{0:n2}", n_temp)
        End If
        ' Normalized in the same way as the masks, but only stored in the field.
        If Not IsDBNull(reintegro_CMASK7) Then
            Dim n_temp As Double = If(IsNumeric(reintegro_CMASK7), CsvUtil.conv_stringa_double(reintegro_CMASK7), 0)
            reintegro_CMASK7 = String.Format("{0:n2}", n_temp)
        End If

        ' The sum keeps its decimals, so Label13 shows the cents.
        totale = CsvUtil.conv_stringa_double(C_Mask1.MaskedTextBox1.Text) + CsvUtil.conv_stringa_double(C_Mask2.MaskedTextBox1.Text) + CsvUtil.conv_stringa_double(C_Mask3.MaskedTextBox1.Text)
        totale_eco = totale
        ' For example, 10.50, 2.25 and text "---" (counted as 0) give a total of 12.75, shown as
        ' "12.75".
        Label13.Text = String.Format("{0:n2}", totale_eco)
    End Sub
    ''' <summary>
    ''' Cycles the view and refreshes it. With vg_tipo_gara = 2, clicks go 0, 1, 2, 0. With any
    ''' other value they go 0, 1, 0.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Select Case vista_criteri
            Case 0
                vista_criteri = 1
            Case 1
                If vg_tipo_gara = 2 Then
                    vista_criteri = 2
                Else
                    vista_criteri = 0
                End If
            ' Sends view 2, and any unexpected value, back to view 0.
            Case Else
                vista_criteri = 0
        End Select
        Call aggiorna_criteri()
    End Sub
    ''' <summary>
    ''' Lays out the four grids, captions and flag for the current vista_criteri. View 2 leaves the
    ''' grids without columns here and hands over to carico_squadre.
    ''' </summary>
    Private Sub aggiorna_criteri()

        ' Clears the columns first so each view starts from empty grids and no columns from the
        ' previous view remain.
        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()
        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()

        ' Default tooltip for the criteria views. View 2 replaces it with the team text.
        ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView5, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView6, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)
        ToolTip1.SetToolTip(DataGridView7, Resources.Master.Resources.stringhe.F_G_Tiratori_load25)

        Select Case vista_criteri
            Case 0
                ' The semicolon lists line up by position: "criterio" takes the first header part
                ' and width 50, and "descrizione" takes the second part and width 113.
                Dim colonne As Integer = 1
                Dim nomi_colonne As String = "criterio;descrizione"
                Dim head_colonne_1 As String = ""
                Dim head_colonne_2 As String = ""
                Dim head_colonne_3 As String = ""
                Dim head_colonne_4 As String = ""
                Dim width_colonne As String = "50;113"
                Dim alignment_colonne As Integer = 1
                head_colonne_1 = Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_2 = Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione

                Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                DataGridView4.DataSource = dt_criterio1
                Call U_UtilitaGrid.crea_colonne(DataGridView5, colonne, nomi_colonne, head_colonne_2, width_colonne, alignment_colonne)
                DataGridView5.DataSource = dt_criterio2

                Label5.Text = criterio_tiratore(1)
                Label6.Text = criterio_tiratore(2)
                ' When the flag is 3 or 13, the nation grid (table 3) and its flag belong to view
                ' 0, and SP1 moves to the last grid. Otherwise view 0 shows SP1 and SP2 (tables 4
                ' and 5), and the nation grid moves to view 1.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    head_colonne_3 = Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    head_colonne_4 = "SP1;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                    DataGridView6.DataSource = dt_criterio3
                    Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                    DataGridView7.DataSource = dt_criterio4
                    Label7.Text = criterio_tiratore(3)
                    Label8.Text = criterio_tiratore(4)
                    PictureBox1.Visible = True
                    PictureBox1.Location = New Point(473, 489)
                    ' Builds the path from the application folder, a "Flags" subfolder and caption
                    ' 3 plus ".jpg". A caption of "XYZ" looks for Flags/XYZ.jpg.
                    Dim bandiera As New FileInfo(System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                    If bandiera.Exists Then
                        ' The old image is kept and disposed only after the new one is assigned.
                        ' Image.FromFile holds the file open until the image is disposed, and
                        ' disposing first would leave the box showing a disposed image.
                        Dim vecchia_bandiera As System.Drawing.Image = PictureBox1.Image
                        PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                        If vecchia_bandiera IsNot Nothing Then vecchia_bandiera.Dispose()
                    Else
                        ' When the file is missing, the box is hidden, but its previous image is
                        ' left in place.
                        PictureBox1.Visible = False
                    End If
                Else
                    head_colonne_3 = "SP1;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    head_colonne_4 = "SP2;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                    DataGridView6.DataSource = dt_criterio4
                    Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                    DataGridView7.DataSource = dt_criterio5
                    Label7.Text = criterio_tiratore(4)
                    Label8.Text = criterio_tiratore(5)
                    PictureBox1.Visible = False
                End If
                ' The team controls stay hidden in the criteria views.
                Button16.Visible = False
                Button10.Visible = False
                Label46.Visible = False
                Label47.Visible = False
                Label48.Visible = False
                Label49.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                PictureBox4.Visible = False
                PictureBox5.Visible = False
                PictureBox9.Visible = False
                PictureBox10.Visible = False
                PictureBox11.Visible = False
                PictureBox12.Visible = False
            ' Second criteria view: SP3, club and year always fill grids 5 to 7 from tables 6 to
            ' 8. Grid 4 takes whichever of tables 5 and 3 view 0 did not show.
            Case 1
                Dim colonne As Integer = 1
                Dim nomi_colonne As String = "criterio;descrizione"
                Dim head_colonne_1 As String = ""
                Dim head_colonne_2 As String = ""
                Dim head_colonne_3 As String = ""
                Dim head_colonne_4 As String = ""
                Dim width_colonne As String = "50;113"
                Dim alignment_colonne As Integer = 1
                head_colonne_2 = "SP3;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_3 = Resources.Master.Resources.stringhe.Generic_Club & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                head_colonne_4 = Resources.Master.Resources.stringhe.Generic_Anno & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione

                Call U_UtilitaGrid.crea_colonne(DataGridView5, colonne, nomi_colonne, head_colonne_2, width_colonne, alignment_colonne)
                DataGridView5.DataSource = dt_criterio6
                Call U_UtilitaGrid.crea_colonne(DataGridView6, colonne, nomi_colonne, head_colonne_3, width_colonne, alignment_colonne)
                DataGridView6.DataSource = dt_criterio7
                Call U_UtilitaGrid.crea_colonne(DataGridView7, colonne, nomi_colonne, head_colonne_4, width_colonne, alignment_colonne)
                DataGridView7.DataSource = dt_criterio8

                Label6.Text = criterio_tiratore(6)
                Label7.Text = criterio_tiratore(7)
                Label8.Text = criterio_tiratore(8)
                ' This is the reverse of view 0. With the flag at 3 or 13, grid 4 shows SP2 and no
                ' flag. Otherwise it shows the nation grid with its flag.
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    head_colonne_1 = "SP2;" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                    DataGridView4.DataSource = dt_criterio5
                    Label5.Text = criterio_tiratore(5)
                    PictureBox1.Visible = False
                Else
                    head_colonne_1 = Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione
                    Call U_UtilitaGrid.crea_colonne(DataGridView4, colonne, nomi_colonne, head_colonne_1, width_colonne, alignment_colonne)
                    DataGridView4.DataSource = dt_criterio3
                    Label5.Text = criterio_tiratore(3)
                    PictureBox1.Visible = True
                    ' The flag moves to the left position, because the nation table now sits in
                    ' the first grid instead of the last.
                    PictureBox1.Location = New Point(134, 489)
                    ' Same lookup and disposal order as in view 0.
                    Dim bandiera As New FileInfo(System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                    If bandiera.Exists Then
                        Dim vecchia_bandiera As System.Drawing.Image = PictureBox1.Image
                        PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine((AppDomain.CurrentDomain.BaseDirectory & "/Flags/"), criterio_tiratore(3) & ".jpg"))
                        If vecchia_bandiera IsNot Nothing Then vecchia_bandiera.Dispose()
                    Else
                        PictureBox1.Visible = False
                    End If

                End If
                Button16.Visible = False
                Button10.Visible = False
                Label46.Visible = False
                Label47.Visible = False
                Label48.Visible = False
                Label49.Visible = False
                PictureBox2.Visible = False
                PictureBox3.Visible = False
                PictureBox4.Visible = False
                PictureBox5.Visible = False
                PictureBox9.Visible = False
                PictureBox10.Visible = False
                PictureBox11.Visible = False
                PictureBox12.Visible = False
            ' Team view, reached only when vg_tipo_gara = 2. The grids keep the empty columns left
            ' by the clearing above, and their tooltips switch to the team text.
            Case 2
                Button16.Visible = True
                Button10.Visible = True
                Label46.Visible = True
                Label47.Visible = True
                Label48.Visible = True
                Label49.Visible = True
                PictureBox1.Visible = False
                ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView5, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView6, Resources.Master.Resources.stringhe.Generic_Squadra)
                ToolTip1.SetToolTip(DataGridView7, Resources.Master.Resources.stringhe.Generic_Squadra)
                ' Called last, after the team controls are visible and the tooltips are set.
                Call carico_squadre()
        End Select
    End Sub

End Class
End Namespace
