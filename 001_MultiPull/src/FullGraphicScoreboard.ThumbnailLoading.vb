' Fills a strip of seven picture slots on the scoreboard form from a list of display items stored
' in the database. The table-building routine reads the items for one IP, table name and story
' into dt_immagini, sorted by position, and has to run before the slot loader, because the loader
' reads only that shared table. The loader centres the strip on a chosen item and sends each slot
' through a dispatcher, which wraps the row index and picks a loader from the row's type. Each
' type loader sets the slot's picture, fills the detail labels when the slot is the centre one,
' and records the slot's values in the per-slot arrays; slots with no item get a placeholder
' picture.
Imports System.IO

Partial Public Class FullGraphicScoreboard
    Inherits System.Windows.Forms.Form

#Region "servizio"
    ''' <summary>
    ''' Rebuilds dt_immagini with every row of tab_FGS1 that matches all three keys, keeping only
    ''' the nine columns the slot loaders read, and leaves the result ordered by posizione so that
    ''' row index 0 is the lowest position.
    ''' </summary>
    Private Sub creo_tab_immagini(ByVal IP As String, ByVal nome_tab As String, ByVal nome_story As String)
        Dim i As Integer
        Dim dt_app As DataTable
        Dim DV As DataView

        ' Clearing first means a query that finds nothing leaves an empty table, and
        ' carico_immagini then blanks all seven slots instead of showing items from an earlier
        ' story.
        dt_immagini.Clear()
        ' Each key has its single quotes doubled before it is placed inside the quoted SQL
        ' literal, so a value such as "O'Neil" becomes 'O''Neil' and stays one string value in the
        ' WHERE clause.
        dt_app = U_OpenDB.GetTable("SELECT * FROM tab_FGS1 WHERE IP='" + Replace(IP, "'", "''") + "' AND nome_tab='" + Replace(nome_tab, "'", "''") + "' AND nome_story='" + Replace(nome_story, "'", "''") + "'")
        ' With no matching rows the copy loop is skipped, but the sort below still runs on the
        ' empty table.
        If dt_app.Rows.Count > 0 Then
            For i = 0 To dt_app.Rows.Count - 1
                Dim NewRow As DataRow = dt_immagini.NewRow
                ' Values are copied column by column into a row built from dt_immagini's own
                ' schema, so dt_immagini must already have columns with these nine names; other
                ' columns of the query result are ignored.
                NewRow.Item("posizione") = dt_app.Rows(i).Item("posizione")
                NewRow.Item("tipo") = dt_app.Rows(i).Item("tipo")
                NewRow.Item("nome_image") = dt_app.Rows(i).Item("nome_image")
                NewRow.Item("info1") = dt_app.Rows(i).Item("info1")
                NewRow.Item("info2") = dt_app.Rows(i).Item("info2")
                NewRow.Item("info3") = dt_app.Rows(i).Item("info3")
                NewRow.Item("info4") = dt_app.Rows(i).Item("info4")
                NewRow.Item("gara") = dt_app.Rows(i).Item("gara")
                NewRow.Item("durata") = dt_app.Rows(i).Item("durata")
                dt_immagini.Rows.Add(NewRow)
                ' Accepting changes after each added row marks it as unchanged, so the table holds
                ' no pending additions when it is copied below.
                dt_immagini.AcceptChanges()
            Next
        End If
        ' Rows are added in whatever order the database returns them, so the sort is what gives
        ' the slot logic its order by position.
        DV = dt_immagini.DefaultView
        DV.Sort = "posizione ASC"
        ' ToTable builds a new table in the view's sort order and dt_immagini is pointed at it, so
        ' any code holding a reference to the old table object does not see the sorted rows.
        dt_immagini = DV.ToTable
    End Sub

    ''' <summary>
    ''' Takes a 1-based item number for the centre slot (slot 4) and fills slots 1 to 7 with the
    ''' neighbouring rows of dt_immagini. The row index passed for each slot is the 0-based index of
    ''' the centre row plus an offset from -3 to +3. How slots with no item are blanked depends on
    ''' how many rows there are, as described at each branch.
    ''' </summary>
    Private Sub carico_immagini(ByVal immagine_centrale As Integer)
        Dim totale As Integer

        ' The centre slot's detail fields are emptied first. They are filled again only if a
        ' loader runs for slot 4 with the centre flag set, so they stay empty when the table is
        ' empty.
        Label3.Text = ""
        MaskedTextBox1.Text = ""
        Label2.Text = ""
        Label4.Text = ""
        ' The row count chooses the layout. With seven or more rows every slot shows an item; with
        ' fewer rows some slots get the placeholder picture.
        totale = dt_immagini.Rows.Count
        ' With at least seven rows all seven offsets are loaded and the dispatcher wraps them
        ' around the list. For example, with 10 rows and immagine_centrale = 1, slots 1 to 7 get
        ' row indices -3, -2, -1, 0, 1, 2, 3, which wrap to 7, 8, 9, 0, 1, 2, 3.
        If totale >= 7 Then                                                        'PRESENTI ALMENO 7 IMMAGINI
            ' The dispatcher adds or subtracts the row count only once, so these offsets wrap
            ' correctly only while immagine_centrale stays between 1 and the row count.
            Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
            Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
            Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
            Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
            Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
            Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
            Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)

        ElseIf totale = 6 Then
            ' With six rows, the seven slots show each row once plus one placeholder, placed where
            ' the list wraps from the last row back to the first. For example, with
            ' immagine_centrale = 2, slot 1 gets index -1, which wraps to 5; slot 2 is blank;
            ' slots 3 to 7 get rows 0 to 4.
            Select Case immagine_centrale
                Case 1
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 2, 0)
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 2
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 3, 0)
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 3
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 4
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_cancello_immagine(identity_image(7))
                Case 5
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 1, 0)
                Case 6
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 1, 0)
            End Select

        ElseIf totale = 5 Then
            ' With five rows there are two placeholders at the wrap point. For example, with
            ' immagine_centrale = 5 the slots show rows 1, 2, 3 and 4 (centre), then two blanks,
            ' then row 0 in slot 7, because index 5 wraps to 0. With immagine_centrale = 2 or 3
            ' the two blanks fall at the ends of the strip.
            Select Case immagine_centrale
                Case 1
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 2, 0)
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 2
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 3
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_cancello_immagine(identity_image(7))
                Case 4
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
                Case 5
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale, 0)
            End Select

        ElseIf totale = 4 Then
            ' With four rows or fewer the list no longer wraps. Each row appears once, at its true
            ' distance from the centre, and every slot before the first row or after the last row
            ' gets the placeholder.
            Select Case immagine_centrale
                Case 1
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_carico_immagine(identity_image(7), immagine_centrale + 2, 0)
                Case 2
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_cancello_immagine(identity_image(7))
                Case 3
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
                Case 4
                    Call servizio_carico_immagine(identity_image(1), immagine_centrale - 4, 0)
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
            End Select

        ElseIf totale = 3 Then
            ' Three rows follow the same rule. For example, with immagine_centrale = 3, slot 2
            ' gets row 0, slot 3 gets row 1, slot 4 gets row 2, and slots 1 and 5 to 7 are blank.
            Select Case immagine_centrale
                Case 1
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_carico_immagine(identity_image(6), immagine_centrale + 1, 0)
                    Call servizio_cancello_immagine(identity_image(7))
                Case 2
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
                Case 3
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_carico_immagine(identity_image(2), immagine_centrale - 3, 0)
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
            End Select

        ElseIf totale = 2 Then
            ' For two rows only slots 3 to 5 can hold an item, and the slot on the side away from
            ' the other row is blanked.
            Select Case immagine_centrale
                Case 1
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_carico_immagine(identity_image(5), immagine_centrale, 0)
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
                Case 2
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_carico_immagine(identity_image(3), immagine_centrale - 2, 0)
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
            End Select

        ElseIf totale = 1 Then
            ' A single row always goes to the centre slot. Here and in the shorter branches above,
            ' an immagine_centrale outside 1 to totale matches no Case, so the slots keep their
            ' previous pictures even though the labels were already cleared.
            Select Case immagine_centrale
                Case 1
                    Call servizio_cancello_immagine(identity_image(1))
                    Call servizio_cancello_immagine(identity_image(2))
                    Call servizio_cancello_immagine(identity_image(3))
                    Call servizio_carico_immagine(identity_image(4), immagine_centrale - 1, 1)  'CENTRALE
                    Call servizio_cancello_immagine(identity_image(5))
                    Call servizio_cancello_immagine(identity_image(6))
                    Call servizio_cancello_immagine(identity_image(7))
            End Select
        ElseIf totale = 0 Then
            ' With an empty table every slot gets the placeholder, and the dispatcher is never
            ' called, since it would index a row that does not exist.
            Call servizio_cancello_immagine(identity_image(1))
            Call servizio_cancello_immagine(identity_image(2))
            Call servizio_cancello_immagine(identity_image(3))
            Call servizio_cancello_immagine(identity_image(4))
            Call servizio_cancello_immagine(identity_image(5))
            Call servizio_cancello_immagine(identity_image(6))
            Call servizio_cancello_immagine(identity_image(7))
        End If

    End Sub

    ''' <summary>
    ''' Shows the placeholder picture in the PictureBox selected by the slot number 1 to 7; any
    ''' other number changes nothing. The file path is built from the application's base directory,
    ''' and the picture is read from disk again on every call.
    ''' </summary>
    Private Sub servizio_cancello_immagine(ByVal valore_identity As Integer)
        'METTE L'IMMAGINE NO IMAGE
        Select Case valore_identity
            Case 1
                ' Path.Combine with a single argument returns that argument unchanged, so the path
                ' is exactly the base directory joined to the subfolder by the string
                ' concatenation.
                Call Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 2
                Call Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 3
                Call Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 4
                Call Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 5
                Call Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 6
                Call Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
            Case 7
                Call Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/noimage.JPG")))
        End Select
    End Sub

    ''' <summary>
    ''' Selects the row for one slot and hands its fields to the loader that matches the row's tipo
    ''' value. The table must contain at least one row, because the index is used directly after
    ''' wrapping.
    ''' </summary>
    Private Sub servizio_carico_immagine(ByVal valore_identity As Integer, ByVal indice_ii As Integer, ByVal centrale_si_no As Integer)
        Dim tipo As Object

        'gestisce la ciclicità
        If indice_ii < 0 Then
            ' The wrap is applied only once: with 6 rows, index -2 becomes 4, but index -8 would
            ' become -2 and still be out of range.
            indice_ii = indice_ii + dt_immagini.Rows.Count
        End If
        'gestisce la ciclicità
        If indice_ii >= dt_immagini.Rows.Count Then
            ' The same single-step wrap applies at the top: with 6 rows, index 7 becomes 1.
            indice_ii = indice_ii - dt_immagini.Rows.Count
        End If

        ' tipo is kept as Object and compared directly with string literals, and each comparison
        ' is case-sensitive text matching. A tipo that matches none of the branches loads nothing,
        ' so the slot keeps its previous picture and the centre labels stay empty.
        tipo = dt_immagini.Rows(indice_ii).Item("tipo")
        ' Both classification type values share one loader, which shows a fixed picture and uses
        ' nome_image as the description.
        If tipo = "class" OrElse tipo = "classgg" Then
            Call servizio_carico_class_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "images" Then
            ' For picture items info3 holds the file to show, and nome_image becomes the
            ' description text.
            Call servizio_carico_image_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("info3"), dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "final" Then
            Call servizio_carico_final_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "entry" Then
            ' Entry and odt rows pass info1 and gara in place of a picture path, unlike the
            ' picture-based types.
            Call servizio_carico_entry_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("info1"), dt_immagini.Rows(indice_ii).Item("gara"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "odt" Then
            Call servizio_carico_odt_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("info1"), dt_immagini.Rows(indice_ii).Item("gara"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "time" Then
            ' The time and results rows carry no name or path; only their duration and position
            ' are passed on.
            Call servizio_carico_time_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "video" Then
            Call servizio_carico_image_video(valore_identity, dt_immagini.Rows(indice_ii).Item("info3"), dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "results" Then
            Call servizio_carico_results_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "winners" Then
            Call servizio_carico_winners_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "bandiere" Then
            ' Rows of type bandiere go through the same picture loader as images, with the same
            ' column mapping.
            Call servizio_carico_image_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("info3"), dt_immagini.Rows(indice_ii).Item("nome_image"), dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        ElseIf tipo = "ShootersF" Then
            ' Every branch passes the centre flag and posizione through unchanged, so the chosen
            ' loader fills the centre slot's labels and records the position shown for the slot.
            Call servizio_carico_shooterfinal_pict(valore_identity, dt_immagini.Rows(indice_ii).Item("durata"), centrale_si_no, dt_immagini.Rows(indice_ii).Item("posizione"))
        End If

    End Sub

    ''' <summary>
    ''' Loads the fixed classification picture into the slot. Its remaining steps match those of the
    ''' picture loader below: centre labels, then the per-slot arrays.
    ''' </summary>
    Private Sub servizio_carico_class_pict(ByVal indice As Integer, ByVal descrizione As String, ByVal durata As Integer, ByVal centralle_si_no As Integer, ByVal pos As Integer)
        Select Case indice
            Case 1
                Call Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 2
                Call Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 3
                Call Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 4
                Call Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 5
                Call Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 6
                Call Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
            Case 7
                Call Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Miscellaneus/classifica.png")))
        End Select
        ' Only the centre slot writes to the shared detail controls, so the six side slots never
        ' overwrite what the centre item shows.
        If centralle_si_no = 1 Then
            Label3.Text = descrizione
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            ' Mid keeps at most the first 15 characters of appo2, and the item position is
            ' appended. For example, a 17-character value "ABCDEFGHIJKLMNOPQ" with position 3
            ' gives "ABCDEFGHIJKLMNO_3"; a shorter value is kept whole.
            Label4.Text = Mid(appo2, 1, 15) + "_" + pos.ToString
        End If
        ' The per-slot arrays are indexed directly by the slot number 1 to 7, so each one needs an
        ' upper bound of at least 7. The type marker written here is 0 for classification items.
        lab3_scorre(indice) = descrizione
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos
    End Sub

    ''' <summary>
    ''' Loads a picture item from the file path given in directory, which is passed straight to
    ''' Image.FromFile as a full file path rather than used as a folder.
    ''' </summary>
    Private Sub servizio_carico_image_pict(ByVal indice As Integer, ByVal directory As String, ByVal descrizione As String, ByVal durata As Integer, ByVal centralle_si_no As Integer, ByVal pos As Integer)
        ' Any load failure, such as a missing or unreadable file or an empty path, is caught. The
        ' slot then shows the placeholder picture, while the labels and saved values below are still
        ' updated.
        Try
            ' The slot number chooses the PictureBox, following the same 1-to-7 mapping as the
            ' placeholder routine; any other number loads no picture but still writes to the
            ' arrays at that index below.
            Select Case indice
                Case 1
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox1, Image.FromFile(Path.Combine(directory)))
                Case 2
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox2, Image.FromFile(Path.Combine(directory)))
                Case 3
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox3, Image.FromFile(Path.Combine(directory)))
                Case 4
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox4, Image.FromFile(Path.Combine(directory)))
                Case 5
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox5, Image.FromFile(Path.Combine(directory)))
                Case 6
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox6, Image.FromFile(Path.Combine(directory)))
                Case 7
                    Call Generiche_Tutte.sostituisco_immagine(PictureBox7, Image.FromFile(Path.Combine(directory)))
            End Select
        Catch ex As Exception
            Call servizio_cancello_immagine(indice)
        End Try

        ' The centre slot's detail fields are filled in the same way as for classification items,
        ' so both loaders must be kept in step if the label layout changes.
        If centralle_si_no = 1 Then
            Label3.Text = descrizione
            MaskedTextBox1.Text = durata
            Label2.Text = "sec."
            Label4.Text = Mid(appo2, 1, 15) + "_" + pos.ToString
        End If
        ' Picture items also record 0 as their type marker, the same value as classification
        ' items, so the marker does not tell these two kinds apart.
        lab3_scorre(indice) = descrizione
        maskdurata_scorre(indice) = durata
        lab2_tipo_scorre(indice) = 0
        pos_scorre(indice) = pos

    End Sub
#End Region

End Class
