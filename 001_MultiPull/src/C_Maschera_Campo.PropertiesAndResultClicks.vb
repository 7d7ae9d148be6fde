' Lets the operator act on one field's current squad by double-clicking its controls, reading only
' the first row of dt_estrai_nomi. A double-click on Label171 toggles its image and, depending on
' vg_gestigare, either forwards the toggle direction and squad data to the FITASC results form or
' records a flag in vg_sius_x_connesso. A double-click on the grid either opens the names mask or
' stores the squad, series and field in shared settings and raises apri_F_G_Risultati_FITASC. Both
' paths reselect the competition through ConfigHelper.setto_gara when row 0's gara differs from
' vg_gara_sel.
Imports System.Data
Imports Resources.Master.Resources.stringhe

Partial Public Class C_Maschera_Campo
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Only row 0 is read. When the table is empty, a Label171 double-click in mode 0 does nothing,
    ''' and a grid double-click takes the prompt branch.
    ''' </summary>
    Dim dt_estrai_nomi As DataTable

    Dim stringa_loc_piattelli1 As String = piattelli_vuota
    Dim stringa_loc_piattelli2 As String = piattelli_vuota
    Dim stringa_loc_piattelli3 As String = piattelli_vuota
    Dim stringa_loc_piattelli4 As String = piattelli_vuota
    Dim stringa_loc_piattelli5 As String = piattelli_vuota
    Dim stringa_loc_piattelli6 As String = piattelli_vuota

    ''' <summary>
    ''' Backs NumeroCampo. Its setter mirrors the value into Label158, which the handlers use as the
    ''' field key.
    ''' </summary>
    Dim _NumeroCampo As String
    Dim _BatteriaCorrente As String

    Public Event apri_F_G_Risultati_FITASC As apri_F_G_Risultati_FITASCEventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Label171_DoubleClick(sender As Object, e As EventArgs) Handles Label171.DoubleClick
        Dim MsgBox_ok As U_MsgBox_ok
        Dim direz_F_G_Risultati As Integer
        ' Mode 0 drives the results form, mode 1 sets a per-field flag and mode 2 does nothing.
        Select Case vg_gestigare
            Case 0
                If dt_estrai_nomi.Rows.Count > 0 Then

                    ' Series SQ and SF only show a message pointing to Shoot-Off, so the image is
                    ' not toggled.
                    If dt_estrai_nomi.Rows(0)("serie") = "SQ" Or dt_estrai_nomi.Rows(0)("serie") = "SF" Then
                        MsgBox_ok = New U_MsgBox_ok(epmenu_msgattenzione, 3, noshootoff + " " + vbCrLf + vbCrLf + Generic_Gare + " --> " + Generic_Risultati + " --> Shoot-Off", "")
                        MsgBox_ok.ShowDialog()
                        Exit Sub
                    End If

                    ' Image 0 becomes 1 with direction 0, and image 1 becomes 0 with direction 1.
                    ' Any other ImageIndex leaves the image unchanged and the direction at its
                    ' default of 0.
                    Select Case Label171.ImageIndex
                        Case 0
                            Label171.ImageIndex = 1
                            direz_F_G_Risultati = 0
                        Case 1
                            Label171.ImageIndex = 0
                            direz_F_G_Risultati = 1
                    End Select

                    ' The competition is switched before commuto_X_V so the shared settings match
                    ' the row's gara.
                    If vg_gara_sel <> dt_estrai_nomi.Rows(0)("gara") Then
                        vg_gara_sel = dt_estrai_nomi.Rows(0)("gara")
                        ConfigHelper.setto_gara()
                    End If

                    ' For disciplines 9 and 15 the form gets squadra_vera and the raw label texts.
                    ' Otherwise it gets squadra and the labels converted with Val.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        GenericRisultati.getF_G_Risultati_Fitasc().commuto_X_V(direz_F_G_Risultati, Label158.Text, Label159.Text, dt_estrai_nomi.Rows(0)("squadra_vera"), dt_estrai_nomi.Rows(0)("serie"), dt_estrai_nomi.Rows(0)("pettorale1"), dt_estrai_nomi.Rows(0)("pettorale2"), dt_estrai_nomi.Rows(0)("pettorale3"), dt_estrai_nomi.Rows(0)("pettorale4"), dt_estrai_nomi.Rows(0)("pettorale5"), dt_estrai_nomi.Rows(0)("pettorale6"), Label151.Text, Label152.Text, Label153.Text, Label154.Text, Label155.Text, Label156.Text, 1)
                    Else
                        GenericRisultati.getF_G_Risultati_Fitasc().commuto_X_V(direz_F_G_Risultati, Label158.Text, Label159.Text, dt_estrai_nomi.Rows(0)("squadra"), dt_estrai_nomi.Rows(0)("serie"), dt_estrai_nomi.Rows(0)("pettorale1"), dt_estrai_nomi.Rows(0)("pettorale2"), dt_estrai_nomi.Rows(0)("pettorale3"), dt_estrai_nomi.Rows(0)("pettorale4"), dt_estrai_nomi.Rows(0)("pettorale5"), dt_estrai_nomi.Rows(0)("pettorale6"), Val(Label151.Text), Val(Label152.Text), Val(Label153.Text), Val(Label154.Text), Val(Label155.Text), Val(Label156.Text), 1)
                    End If

                End If
            Case 1
                Select Case Label171.ImageIndex
                    Case 0
                        Label171.ImageIndex = 1
                        ' The flag is keyed by the field number text, so two fields with the same
                        ' Label158 text share one entry.
                        vg_sius_x_connesso(Label158.Text) = 1
                    Case 1
                        Label171.ImageIndex = 0
                        vg_sius_x_connesso(Label158.Text) = 0
                End Select
            Case 2

        End Select
    End Sub
    Public Property NumeroCampo() As String
        Get
            NumeroCampo = _NumeroCampo
        End Get

        Set(value As String)
            _NumeroCampo = value
            Label158.Text = _NumeroCampo
        End Set
    End Property

    Public Property NumeroBatteria() As String
        Get
            ' Has no backing field; the value lives only in Label159's text.
            NumeroBatteria = Label159.Text
        End Get

        Set(value As String)
            Label159.Text = value
        End Set
    End Property
    Public Property BatteriaCorrente() As String
        Get
            BatteriaCorrente = _BatteriaCorrente
        End Get

        Set(value As String)
            _BatteriaCorrente = value
        End Set
    End Property

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Dim MsgBox_sino As U_MsgBox_sino
        If dt_estrai_nomi.Rows.Count > 0 Then
            ' Series SQ or SF, or a gara of 0 in either the selection or the row, opens the names
            ' mask for this field and batch instead of the results.
            If dt_estrai_nomi.Rows(0)("serie") = "SQ" Or dt_estrai_nomi.Rows(0)("serie") = "SF" Then
                Dim maschera_nomi As New C_Maschera_nomi(Label158.Text, Label159.Text)
                maschera_nomi.ShowDialog()
                Exit Sub
            End If
            If vg_gara_sel = 0 Or dt_estrai_nomi.Rows(0)("gara") = 0 Then
                Dim maschera_nomi As New C_Maschera_nomi(Label158.Text, Label159.Text)
                maschera_nomi.ShowDialog()
                Exit Sub
            End If

            ' The code reads appo_num after the dialog closes; any nonzero value ends the handler
            ' before any shared setting changes.
            If vg_result_man_auto <> 0 Then
                MsgBox_sino = New U_MsgBox_sino(epmenu_msgrichiesta, 1, maschera_msg4, "", Generic_Risultati, Generic_Nomi)
                MsgBox_sino.ShowDialog()
                Me.Refresh()
                If appo_num <> 0 Then
                    Exit Sub
                End If
            End If

            serie_setting = dt_estrai_nomi.Rows(0)("serie")

            If vg_gara_sel <> dt_estrai_nomi.Rows(0)("gara") Then
                vg_gara_sel = dt_estrai_nomi.Rows(0)("gara")
                ConfigHelper.setto_gara()
            End If

            ' For disciplines 9 and 15, unless the series is F, row squadra becomes the sub-squad
            ' and squadra_vera becomes the squad.
            If (vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15)) And serie_setting <> "F" Then
                sottosquadra_setting = dt_estrai_nomi.Rows(0)("squadra")
                squadra_setting = dt_estrai_nomi.Rows(0)("squadra_vera")
            Else
                squadra_setting = dt_estrai_nomi.Rows(0)("squadra")
            End If

            ' These shared values are set before RaiseEvent so the event handler can read them.
            ' The event is raised with Nothing as its arguments.
            flag_aggiorna_risultati_squadra_singolo = 2

            campo_sius = _NumeroCampo
            batteria_sius = NumeroBatteria

            RaiseEvent apri_F_G_Risultati_FITASC(Me, Nothing)
        Else
            ' With no rows and vg_result_man_auto at 0, nothing happens. Otherwise the names mask
            ' opens only when appo_num is 0 after the prompt.
            If vg_result_man_auto = 0 Then
                Exit Sub
            Else
                MsgBox_sino = New U_MsgBox_sino(epmenu_msgrichiesta, 1, maschera_msg3, "", DC_Squadre_msg5, DC_Squadre_msg4)
            End If
            MsgBox_sino.ShowDialog()
            Me.Refresh()
            If appo_num = 0 Then
                Dim maschera_nomi As New C_Maschera_nomi(Label158.Text, Label159.Text)
                maschera_nomi.ShowDialog()
                Exit Sub
            End If
        End If

    End Sub
End Class
