Imports Resources.Master.Resources

''' <summary>
''' Picks the slide that FullGraphicScoreboard inserts after the current one. On the way out
''' appo1_appo1 holds the slide type (empty when the dialog is left without confirming) and
''' appo_appo, appo2_appo2 and appo3_appo3 what that type stores:
''' images, video, bandiere: file path, name;
''' class, winners: group code, ranking name, criterion;  classgg: -, competition, ranking name;
''' ShootersF: group code, group code;  entry: bib, shooter's name;  final: range, relay;
''' odt: day;  time, results: nothing.
''' </summary>
Public Class FullGraphicAddImage

    Private ReadOnly tipi() As String = {"images", "class", "classgg", "entry", "final", "odt", "time", "video", "results", "winners", "bandiere", "ShootersF"}

    Private Sub FullGraphicAddImage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Me.Text = stringhe.tab_FG5
        Label1.Text = stringhe.Generic_Tipo & ":"
        Button1.Text = stringhe.Generic_Conferma
        Button2.Text = stringhe.Generic_Esci
        appo_appo = ""
        appo1_appo1 = ""
        appo2_appo2 = ""
        appo3_appo3 = ""
        ComboBox1.Items.AddRange(tipi)
        ComboBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Shows only what the chosen type asks for: a file, a ranking of the selected competition, a
    ''' bib, a range and relay, or a day.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim tipo As String = ComboBox1.Text
        Dim con_file As Boolean = (tipo = "images" Or tipo = "video" Or tipo = "bandiere")
        Dim con_classifica As Boolean = (tipo = "class" Or tipo = "winners" Or tipo = "ShootersF" Or tipo = "classgg")
        TextBox3.Visible = con_file
        Button3.Visible = con_file
        ComboBox2.Visible = con_classifica
        Label2.Visible = con_classifica Or con_file Or tipo = "entry" Or tipo = "final" Or tipo = "odt"
        TextBox1.Visible = (tipo = "entry" Or tipo = "final" Or tipo = "odt")
        Label3.Visible = (tipo = "final")
        TextBox2.Visible = (tipo = "final")
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        Select Case tipo
            Case "images", "video" : Label2.Text = "File:"
            Case "bandiere" : Label2.Text = stringhe.Generic_Bandiera & ":"
            Case "entry" : Label2.Text = stringhe.Generic_Pettorale & ":"
            Case "final"
                Label2.Text = stringhe.Generic_Campo & ":"
                Label3.Text = stringhe.Generic_Batteria & ":"
            Case "odt" : Label2.Text = stringhe.Generic_Giorno & ":"
            Case Else : Label2.Text = stringhe.Generic_Classifica & ":"
        End Select

        ComboBox2.Items.Clear()
        If tipo = "classgg" Then
            For Each riga As DataRow In GetTable("SELECT DISTINCT desgara, gruppo FROM tab_classifiche").Rows
                ComboBox2.Items.Add(New classifica_scelta With {.desgara = riga("desgara").ToString, .gruppo = riga("gruppo").ToString})
            Next
        ElseIf con_classifica Then
            For Each riga As DataRow In GetTable("SELECT DISTINCT cod_gruppo, gruppo, criterio FROM tab_classifiche WHERE gara=" & vg_gara_sel).Rows
                ComboBox2.Items.Add(New classifica_scelta With {.cod_gruppo = Val(riga("cod_gruppo").ToString), .gruppo = riga("gruppo").ToString, .criterio = riga("criterio").ToString})
            Next
        End If
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim cartella As String = If(ComboBox1.Text = "bandiere", "Flags", "Miscellaneus")
        OpenFileDialog1.InitialDirectory = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, cartella)
        OpenFileDialog1.Filter = If(ComboBox1.Text = "video", "Video|*.mp4;*.avi;*.wmv|*.*|*.*", "Images|*.png;*.jpg;*.jpeg;*.gif;*.bmp|*.*|*.*")
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox3.Text = OpenFileDialog1.FileName
        End If
    End Sub

    ''' <summary>
    ''' Values end up unescaped in tab_FGS1's SQL, so a quote in a name or path is refused; numbers
    ''' must be numbers.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tipo As String = ComboBox1.Text
        Dim scelta As classifica_scelta = TryCast(ComboBox2.SelectedItem, classifica_scelta)
        Dim numero As Integer
        Dim valido As Boolean = True
        Select Case tipo
            Case "images", "video", "bandiere"
                valido = TextBox3.Text <> "" AndAlso IO.File.Exists(TextBox3.Text)
                appo_appo = TextBox3.Text
                appo2_appo2 = IO.Path.GetFileNameWithoutExtension(TextBox3.Text)
            Case "class", "winners"
                valido = scelta IsNot Nothing
                If valido Then appo_appo = scelta.cod_gruppo : appo2_appo2 = scelta.gruppo : appo3_appo3 = scelta.criterio
            Case "ShootersF"
                valido = scelta IsNot Nothing
                If valido Then appo_appo = scelta.cod_gruppo : appo2_appo2 = scelta.cod_gruppo
            Case "classgg"
                valido = scelta IsNot Nothing
                If valido Then appo2_appo2 = scelta.desgara : appo3_appo3 = scelta.gruppo
            Case "entry"
                valido = Integer.TryParse(TextBox1.Text, numero)
                Dim tiratore() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & numero)
                valido = valido AndAlso tiratore.Length > 0
                If valido Then appo_appo = numero : appo2_appo2 = tiratore(0)("nome").ToString
            Case "final"
                valido = Integer.TryParse(TextBox1.Text, numero) AndAlso Integer.TryParse(TextBox2.Text, numero)
                appo_appo = Val(TextBox1.Text)
                appo2_appo2 = Val(TextBox2.Text)
            Case "odt"
                valido = Integer.TryParse(TextBox1.Text, numero)
                appo_appo = numero
        End Select
        If Not valido Or (appo_appo & appo2_appo2 & appo3_appo3).Contains("'") Then
            appo_appo = ""
            appo2_appo2 = ""
            appo3_appo3 = ""
            MsgBox(stringhe.Generic_Seleziona, vbInformation, "Multi-Pull")
            Exit Sub
        End If
        appo1_appo1 = tipo
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One ranking of tab_classifiche as the list shows it.
    ''' </summary>
    Private Class classifica_scelta
        Public cod_gruppo As Integer
        Public gruppo As String = ""
        Public criterio As String = ""
        Public desgara As String = ""
        Public Overrides Function ToString() As String
            Return If(desgara <> "", desgara & " - " & gruppo, gruppo & If(criterio <> "", " - " & criterio, ""))
        End Function
    End Class

End Class
