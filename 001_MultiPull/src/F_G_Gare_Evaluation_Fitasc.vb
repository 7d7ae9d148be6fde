Imports Resources.Master.Resources

''' <summary>
''' Duration evaluation of the selected competition. It collects what the Evaluation report reads
''' (through ReportViewer_eva): shooters per squad (C_Mask1), time available hh:mm (C_Mask2:C_Mask3),
''' break hh:mm (C_Mask5:C_Mask4), minutes per series (C_Mask6), number of shooters (C_Mask7),
''' start time hh:mm (C_Mask9:C_Mask8), number of targets (C_Mask10) and the ranges in use
''' (Label5). The targets per series of the competition go to the report as they are.
''' </summary>
Public Class F_G_Gare_Evaluation_Fitasc

    ''' <summary>
    ''' Used only in Label10's caption.
    ''' </summary>
    Private _giorni As String
    ''' <summary>
    ''' Not shown in any box. Its Val is checked for zero and passed to the report as the last
    ''' argument.
    ''' </summary>
    Private _piattelli_serie As String
    ''' <summary>
    ''' Only seeds C_Mask10, which the user may change before the report is built.
    ''' </summary>
    Private _piattelli_totali As String

    Public Sub New(ByVal giorni As String, ByVal piattelli_serie As String, ByVal piattelli_totali As String)
        InitializeComponent()
        _giorni = giorni
        _piattelli_serie = piattelli_serie
        _piattelli_totali = piattelli_totali
    End Sub

    Private Sub F_G_Gare_Evaluation_Fitasc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = stringhe.F_G_Eval_load1
        GroupBox1.Text = stringhe.F_G_Eval_load2
        Label1.Text = stringhe.F_G_Eval_load3 & ":"
        Label2.Text = stringhe.F_G_Eval_load10 & ":"
        Label3.Text = stringhe.F_G_Eval_load6 & ":"
        Label4.Text = stringhe.F_G_Eval_load4 & ":"
        Label6.Text = stringhe.F_G_Eval_load16 & " (" & stringhe.F_G_Eval_load7 & "):"
        Label7.Text = stringhe.F_G_Eval_load8
        Label8.Text = stringhe.F_G_Eval_load17 & " (hh:mm):"
        Label9.Text = stringhe.F_G_Eval_load14 & " (hh:mm):"
        Label10.Text = stringhe.F_G_Eval_load19 & ": " & _giorni
        Button1.Text = stringhe.F_G_Eval_load20

        ' Counts the twelve field slots holding a number above 0. For example, slots 2 and 4 set
        ' and the rest 0 give 2. Button1 refuses to continue when the count is 0.
        Dim campi As Integer = 0
        For Each campo As Integer In {vg_campo_odt_usato1, vg_campo_odt_usato2, vg_campo_odt_usato3, vg_campo_odt_usato4, vg_campo_odt_usato5, vg_campo_odt_usato6,
                                      vg_campo_odt_usato7, vg_campo_odt_usato8, vg_campo_odt_usato9, vg_campo_odt_usato10, vg_campo_odt_usato11, vg_campo_odt_usato12}
            If campo > 0 Then campi += 1
        Next
        Label5.Text = campi

        ' Defaults are 6 shooters per squad, 8:00 available and a 1:00 break. The other boxes come
        ' from the competition's data and globals.
        C_Mask1.MaskedTextBox1.Text = 6
        ' The shooter count is the number of ds_tiratori rows for the selected competition.
        C_Mask7.MaskedTextBox1.Text = ds_tiratori.Select("gara=" & vg_gara_sel).Length
        ' Val turns a non-numeric total into 0, which Button1_Click then reports as missing.
        C_Mask10.MaskedTextBox1.Text = Val(_piattelli_totali)
        C_Mask6.MaskedTextBox1.Text = vg_durata_batteria_m
        C_Mask9.MaskedTextBox1.Text = vg_ora_inizio_h
        C_Mask8.MaskedTextBox1.Text = vg_ora_inizio_m
        C_Mask2.MaskedTextBox1.Text = 8
        C_Mask3.MaskedTextBox1.Text = 0
        C_Mask5.MaskedTextBox1.Text = 1
        C_Mask4.MaskedTextBox1.Text = 0
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The checks run in order and only the first failure is shown. The report is built only
        ' when all of them pass.
        Dim mancante As String = ""
        If Val(C_Mask7.MaskedTextBox1.Text) = 0 Then
            mancante = stringhe.F_G_Eval_msg2
        ElseIf Val(Label5.Text) = 0 Then
            mancante = stringhe.F_G_Eval_msg3
        ElseIf Val(C_Mask10.MaskedTextBox1.Text) = 0 Or Val(_piattelli_serie) = 0 Then
            mancante = stringhe.F_G_Eval_msg4
        ElseIf Val(C_Mask6.MaskedTextBox1.Text) = 0 Or Val(C_Mask1.MaskedTextBox1.Text) = 0 Then
            mancante = stringhe.F_G_Eval_msg5
        ElseIf Val(C_Mask9.MaskedTextBox1.Text) = 0 And Val(C_Mask8.MaskedTextBox1.Text) = 0 Then
            mancante = stringhe.F_G_Eval_msg6
        End If
        If mancante <> "" Then
            Dim msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, mancante, "")
            msg.ShowDialog()
            Exit Sub
        End If

        ' Each box goes through Val and back to text, so a blank box is sent as "0" and "8a" as
        ' "8". Break and start time are passed minutes first (C_Mask4 before C_Mask5, C_Mask8
        ' before C_Mask9). Label5 is sent unchanged.
        Dim rp As New ReportViewer_eva("evaluation",
                                       CStr(Val(C_Mask1.MaskedTextBox1.Text)), CStr(Val(C_Mask2.MaskedTextBox1.Text)), CStr(Val(C_Mask3.MaskedTextBox1.Text)),
                                       CStr(Val(C_Mask4.MaskedTextBox1.Text)), CStr(Val(C_Mask5.MaskedTextBox1.Text)), CStr(Val(C_Mask6.MaskedTextBox1.Text)),
                                       CStr(Val(C_Mask7.MaskedTextBox1.Text)), CStr(Val(C_Mask8.MaskedTextBox1.Text)), CStr(Val(C_Mask9.MaskedTextBox1.Text)),
                                       CStr(Val(C_Mask10.MaskedTextBox1.Text)), Label5.Text, CStr(Val(_piattelli_serie)))
        rp.ShowDialog()
    End Sub

End Class
