Public Class F_G_ODT_Fitasc_Manuale_time
    Dim _ore_da_modificare As String
    Dim _minuti_da_modificare As String
    ''' <summary>
    ''' Zero selects the hours-and-minutes mode; any other value switches the form to a single
    ''' points field.
    ''' </summary>
    Dim _odt_class_speciali As Integer

    Public Sub New(ByVal ore_da_modificare As String, ByVal minuti_da_modificare As String, ByVal odt_class_speciali As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        _ore_da_modificare = ore_da_modificare
        _minuti_da_modificare = minuti_da_modificare
        _odt_class_speciali = odt_class_speciali
    End Sub

    Private Sub F_G_ODT_Fitasc_Manuale_time_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        ' Both branches reuse TextBox1 for the first value passed to the constructor, so the
        ' caller supplies points through the hours argument.
        If _odt_class_speciali = 0 Then
            Label1.Text = Resources.Master.Resources.stringhe.Generic_Orario
            TextBox1.Text = _ore_da_modificare
            TextBox2.Text = _minuti_da_modificare
            If TextBox1.CanSelect = True Then TextBox1.Select()
        Else
            Label1.Text = Resources.Master.Resources.stringhe.Generic_Punti
            TextBox1.Text = _ore_da_modificare
            ' In points mode the minutes box and its labels are hidden, leaving only TextBox1.
            TextBox2.Visible = False
            Label2.Visible = False
            Label3.Visible = False
            Label4.Visible = False
            If TextBox1.CanSelect = True Then TextBox1.Select()
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If _odt_class_speciali = 0 Then
            ' Pads single-digit entries so that, for example, "7" and "5" become "07:05"; empty or
            ' longer entries are left as typed.
            If Len(TextBox1.Text) = 1 Then TextBox1.Text = "0" + TextBox1.Text
            If Len(TextBox2.Text) = 1 Then TextBox2.Text = "0" + TextBox2.Text
            appo = TextBox1.Text + ":" + TextBox2.Text
            Me.Close()
        Else
            ' Val reads the leading number, so "12abc" gives 12 and non-numeric text gives 0.
            appo = CStr(Val(TextBox1.Text))
            Me.Close()
        End If
    End Sub

    Private Sub F_G_ODT_Fitasc_Manuale_time_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The form disposes itself on closing, so an instance cannot be shown again.
        Me.Dispose()
    End Sub
End Class
