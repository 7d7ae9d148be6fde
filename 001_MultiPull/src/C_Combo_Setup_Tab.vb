''' <summary>
''' Edits TabCorrente, a packed string of digits that encodes a display configuration, together with
''' a set of names, through the controls of this user control. The Load handler fills the label
''' texts and the two option lists. The other methods translate the item indices of those lists to
''' and from digits. aggiorna_combo_tab reads the string and sets the controls from it, while the
''' change handlers write single digits back with the Mid statement. Digit 1 holds the ComboBox3
''' choice, digit 2 a variant of code 8, digits 4 to 6 the radio choice for code 3 and digit 10 the
''' ComboBox2 choice; names live in NomeCampo when sempre is 1, otherwise in NomeCampo1 to
''' NomeCampo4 as chosen by ComboBox1.
''' </summary>
Public Class C_Combo_Setup_Tab
    Inherits System.Windows.Forms.UserControl

    Private Sub C_Combo_Setup_Tab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.RadioButton1.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Me.RadioButton2.Text = Resources.Master.Resources.stringhe.intest_dor & "/" & Resources.Master.Resources.stringhe.intest_naz
        Me.CheckBox1.Text = Resources.Master.Resources.stringhe.Generic_tuttigiorni
        ' _range is read only here, so range must be set before the control first loads for Label1
        ' to show it.
        Me.Label1.Text = Resources.Master.Resources.stringhe.Generic_Campo & " " & _range
        Me.Label2.Text = Resources.Master.Resources.stringhe.Generic_Tabellone
        Me.Label3.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Me.Label4.Text = Resources.Master.Resources.stringhe.Generic_connessione
        ' The order of these Add calls fixes the indices that aggiorna_combo_tab and
        ' ComboBox3_SelectionChangeCommitted map to digit 1, so reordering items means changing
        ' both Select Case blocks.
        Me.ComboBox3.Items.Clear()
        Me.ComboBox3.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Tabellone & " - EP 7-6-28") '0
        Me.ComboBox3.Items.Add("PC Monitor") '1
        Me.ComboBox3.Items.Add("PC Monitor RAS") '2
        Me.ComboBox3.Items.Add("EP 7-6-36") '3
        Me.ComboBox3.Items.Add("EP 7-6-54") '4
        Me.ComboBox3.Items.Add("FGS 256x128") '5
        Me.ComboBox3.Items.Add("FGS 384x128 / PC Monitor RAS") '6
        Me.ComboBox1.SelectedIndex = 0
        ' These indices are mapped to digit 10 by aggiorna_combo_tab and
        ' ComboBox2_SelectionChangeCommitted, so their order must stay in step with both.
        Me.ComboBox2.Items.Clear()
        Me.ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Normale) '0
        Me.ComboBox2.Items.Add("EP096TM-C WiFi") '1
        Me.ComboBox2.Items.Add("EP096TM-C - " & Resources.Master.Resources.stringhe.Generic_Normale) '2
        Me.ComboBox2.Items.Add("EP096AG2W WiFi") '3
        Me.ComboBox2.Items.Add("EP096AG2W - " & Resources.Master.Resources.stringhe.Generic_Normale) '4
        Me.ComboBox2.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies _TabCorrente and _sempre into the controls, so TabCorrente, sempre and the names
    ''' should be set first. Digits are compared with numbers by implicit conversion, so each digit
    ''' read here must exist and be numeric. Setting Checked or SelectedIndex can raise the change
    ''' handlers below, which may rewrite digits 5 and 6 to match digit 4.
    ''' </summary>
    Public Sub aggiorna_combo_tab()
        Me.RadioButton1.Visible = False
        Me.RadioButton2.Visible = False
        ' Reverse of the ComboBox3 mapping: code 1 selects item 0, 2 selects item 1, 9 selects
        ' item 2, 3 selects item 3, 7 selects item 4, and code 8 picks item 5 or 6 by digit 2. Any
        ' other code leaves the current selection unchanged.
        Select Case Mid(_TabCorrente, 1, 1)
            Case 1
                Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(0)
            Case 2
                Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(1)
            Case 3
                Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(3)
                Me.RadioButton1.Visible = True
                Me.RadioButton2.Visible = True
                ' Digit 4 equal to 1 selects RadioButton1; any other value selects RadioButton2.
                If Mid(_TabCorrente, 4, 1) = 1 Then
                    Me.RadioButton1.Checked = True
                    Me.RadioButton2.Checked = False
                Else
                    Me.RadioButton1.Checked = False
                    Me.RadioButton2.Checked = True
                End If
            Case 7

                Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(4)

            Case 8
                If Mid(_TabCorrente, 2, 1) = 0 Then
                    Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(5)
                Else
                    Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(6)
                End If
            Case 9
                Me.ComboBox3.SelectedItem = Me.ComboBox3.Items(2)
        End Select


        ' _sempre is a String compared with a number; 1 means the single name in _NomeCampo is
        ' shown and ComboBox1 is hidden.
        If _sempre = 1 Then
            Me.TextBox1.Text = _NomeCampo
            Me.ComboBox1.Visible = False
            Me.CheckBox1.Checked = True
        Else
            Me.TextBox1.Text = _NomeCampo1
            Me.ComboBox1.Visible = True
            Me.ComboBox1.SelectedIndex = 0
            Me.CheckBox1.Checked = False
        End If


        ' Digit 10 is read only when vg_config_campi is 1 or 11, and the mapping swaps pairs:
        ' digit 1 selects item 2, digit 2 selects item 1, digit 3 selects item 4, digit 4 selects
        ' item 3.
        If vg_config_campi = 1 Or vg_config_campi = 11 Then
            Select Case Mid(_TabCorrente, 10, 1)
                Case 1
                    Me.ComboBox2.SelectedIndex = 2
                Case 2
                    Me.ComboBox2.SelectedIndex = 1

                Case 3
                    Me.ComboBox2.SelectedIndex = 4
                Case 4
                    Me.ComboBox2.SelectedIndex = 3

                Case Else
                    Me.ComboBox2.SelectedIndex = 0
            End Select
        Else
            Me.ComboBox2.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user's choice, not when aggiorna_combo_tab sets
    ''' SelectedItem, so this never runs during that method. Each Mid position written must already
    ''' exist in the string, or the Mid statement throws.
    ''' </summary>
    Private Sub ComboBox3_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectionChangeCommitted
        Select Case Me.ComboBox3.SelectedIndex
            Case 0
                Mid(TabCorrente, 1, 1) = 1
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False
            Case 1
                Mid(TabCorrente, 1, 1) = 2
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False
            Case 2
                Mid(TabCorrente, 1, 1) = 9
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False
            Case 3
                Me.RadioButton1.Visible = True
                Me.RadioButton2.Visible = True
                ' Item 3 stores code 3 and takes digits 4 to 6 from the radio pair: RadioButton1
                ' checked gives 1,0,0, otherwise 0,1,1, the same patterns the radio handlers
                ' write.
                If Me.RadioButton1.Checked = True Then
                    Mid(TabCorrente, 1, 1) = 3
                    Mid(TabCorrente, 4, 1) = 1
                    Mid(TabCorrente, 5, 1) = 0
                    Mid(TabCorrente, 6, 1) = 0
                Else
                    Mid(TabCorrente, 1, 1) = 3
                    Mid(TabCorrente, 4, 1) = 0
                    Mid(TabCorrente, 5, 1) = 1
                    Mid(TabCorrente, 6, 1) = 1

                End If
                ' Re-reads the digit just written so one radio button always ends up checked; if
                ' neither was checked before, digit 4 became 0 and RadioButton2 is checked.
                If Mid(_TabCorrente, 4, 1) = 1 Then
                    Me.RadioButton1.Checked = True
                    Me.RadioButton2.Checked = False
                Else
                    Me.RadioButton1.Checked = False
                    Me.RadioButton2.Checked = True
                End If
            Case 4
                Mid(TabCorrente, 1, 1) = 7
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False
            Case 5
                ' Items 5 and 6 share code 8 and differ only in digit 2, 0 or 1, which
                ' aggiorna_combo_tab uses to tell them apart.
                Mid(TabCorrente, 1, 1) = 8
                Mid(TabCorrente, 2, 1) = 0
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False

            Case 6
                Mid(TabCorrente, 1, 1) = 8
                Mid(TabCorrente, 2, 1) = 1
                Me.RadioButton1.Visible = False
                Me.RadioButton2.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Keeps digits 4 to 6 in step with the radio pair. RadioButton2's handler writes the pattern
    ''' that matches its own state, so switching the pair fires both handlers and they agree: for
    ''' example, checking RadioButton1 gives 1 then "00" from both.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If Me.RadioButton1.Checked = True Then
            Mid(TabCorrente, 4, 1) = 1
            Mid(TabCorrente, 5, 2) = "00"
        Else
            Mid(TabCorrente, 4, 1) = 0
            Mid(TabCorrente, 5, 2) = "11"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If Me.RadioButton2.Checked = True Then
            Mid(TabCorrente, 4, 1) = 0
            Mid(TabCorrente, 5, 2) = "11"
        Else
            Mid(TabCorrente, 4, 1) = 1
            Mid(TabCorrente, 5, 2) = "00"
        End If
    End Sub

    ''' <summary>
    ''' Switches between the single-name mode and the mode with a name per ComboBox1 entry. Leaving
    ''' the single mode resets ComboBox1 to entry 0 and shows NomeCampo1.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If Me.CheckBox1.Checked = True Then
            _sempre = 1
            Me.ComboBox1.Visible = False
            Me.Label3.Visible = False
            Me.TextBox1.Text = _NomeCampo
        Else
            _sempre = 0
            Me.ComboBox1.Visible = True
            Me.Label3.Visible = True
            Me.ComboBox1.SelectedIndex = 0
            Me.TextBox1.Text = _NomeCampo1
        End If
    End Sub

    ''' <summary>
    ''' Inverse of the digit 10 mapping in aggiorna_combo_tab; item 0 and any unlisted index write
    ''' 0. This writes whatever vg_config_campi holds.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        Select Case Me.ComboBox2.SelectedIndex
            Case 2
                Mid(_TabCorrente, 10, 1) = 1
            Case 1
                Mid(_TabCorrente, 10, 1) = 2
            Case 4
                Mid(_TabCorrente, 10, 1) = 3
            Case 3
                Mid(_TabCorrente, 10, 1) = 4
            Case Else
                Mid(_TabCorrente, 10, 1) = 0
        End Select

    End Sub

    ''' <summary>
    ''' Packed configuration string; this control reads or writes only positions 1, 2, 4, 5, 6 and
    ''' 10 and leaves the others as they are.
    ''' </summary>
    Private _TabCorrente As String
    Public Property TabCorrente() As String
        Get
            Return _TabCorrente
        End Get
        Set(ByVal value As String)
            _TabCorrente = value
        End Set
    End Property

    ''' <summary>
    ''' CheckBox1 stores 1 or 0 here; other code compares it with numbers by implicit conversion.
    ''' </summary>
    Private _sempre As String
    Public Property sempre() As String
        Get
            Return _sempre
        End Get
        Set(ByVal value As String)
            _sempre = value
        End Set
    End Property

    ''' <summary>
    ''' Name used when sempre is 1; NomeCampo1 to NomeCampo4 follow ComboBox1 indices 0, 1, 2, and 3
    ''' or higher.
    ''' </summary>
    Private _NomeCampo As String
    Public Property NomeCampo() As String
        Get
            Return _NomeCampo
        End Get
        Set(ByVal value As String)
            _NomeCampo = value
        End Set
    End Property

    Private _NomeCampo1 As String
    Public Property NomeCampo1() As String
        Get
            Return _NomeCampo1
        End Get
        Set(ByVal value As String)
            _NomeCampo1 = value
        End Set
    End Property

    Private _NomeCampo2 As String
    Public Property NomeCampo2() As String
        Get
            Return _NomeCampo2
        End Get
        Set(ByVal value As String)
            _NomeCampo2 = value
        End Set
    End Property

    Private _NomeCampo3 As String
    Public Property NomeCampo3() As String
        Get
            Return _NomeCampo3
        End Get
        Set(ByVal value As String)
            _NomeCampo3 = value
        End Set
    End Property

    Private _NomeCampo4 As String
    Public Property NomeCampo4() As String
        Get
            Return _NomeCampo4
        End Get
        Set(ByVal value As String)
            _NomeCampo4 = value
        End Set
    End Property

    Private _range As String
    Public Property range() As String
        Get
            Return _range
        End Get
        Set(ByVal value As String)
            _range = value
        End Set
    End Property

    ''' <summary>
    ''' Uppercases the edited text, then stores it in the slot chosen by the mode and ComboBox1;
    ''' with sempre 0 and index 2 it goes to NomeCampo3.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        Me.TextBox1.Text = StrConv(Me.TextBox1.Text, vbUpperCase)
        If _sempre = 1 Then
            Me.NomeCampo = Me.TextBox1.Text
        Else
            Select Case Me.ComboBox1.SelectedIndex
                Case 0
                    Me.NomeCampo1 = Me.TextBox1.Text
                Case 1
                    Me.NomeCampo2 = Me.TextBox1.Text
                Case 2
                    Me.NomeCampo3 = Me.TextBox1.Text
                Case Else
                    Me.NomeCampo4 = Me.TextBox1.Text
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Shows the stored name for the new entry; indices above 2 all map to NomeCampo4, as in
    ''' TextBox1_Leave.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Select Case Me.ComboBox1.SelectedIndex
            Case 0
                Me.TextBox1.Text = Me.NomeCampo1
            Case 1
                Me.TextBox1.Text = Me.NomeCampo2
            Case 2
                Me.TextBox1.Text = Me.NomeCampo3
            Case Else
                Me.TextBox1.Text = Me.NomeCampo4
        End Select

    End Sub

End Class
