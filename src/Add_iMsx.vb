' Lets the user maintain a fixed-width text catalogue of titles for one of four machine folders,
' chosen by mutually exclusive check boxes. Ticking a box clears the form through cancella, stores
' that folder's paths in the shared fields, and calls carica to fill the list boxes from the
' catalogue file and the combo boxes from the folder listing and the house, kind and date files.
' Clicking a ListBox1 line splits it back into the text boxes, Button4 rebuilds a line from them
' into ListBox2 and ListBox3, and Button2 writes ListBox3 back over the catalogue file. The column
' offsets in the parser, the padding in Button4 and the text box limits must stay in step.
Imports System.IO


Public Class Add_iMsx

    ''' <summary>
    ''' Each combo handler copies the picked value into its field's text box. That box's TextChanged
    ''' handler then cuts it to the column width, so a long name is shortened before it can shift
    ''' the columns.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox2.Text = CStr(ComboBox1.SelectedItem)
    End Sub
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        TextBox4.Text = CStr(ComboBox2.SelectedItem)
    End Sub
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        TextBox5.Text = CStr(ComboBox3.SelectedItem)
    End Sub
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        TextBox1.Text = CStr(ComboBox4.SelectedItem)
    End Sub
    Private Sub ComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox5.SelectedIndexChanged
        TextBox6.Text = CStr(ComboBox5.SelectedItem)
    End Sub
    ''' <summary>
    ''' Splits a catalogue line by the fixed columns that Button4 builds: title 0-27, house 29-42,
    ''' year 43-47, kind 48-60, type 62-68 and the file name from 69 on. Columns 28 and 61 are
    ''' separator spaces. Lines shorter than 69 characters are skipped so that no Substring runs
    ''' past the end.
    ''' </summary>
    Private Sub listbox1_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.Click
        Dim titolo As String
        Dim casa As String
        Dim anno As String
        Dim genere As String
        Dim type As String
        Dim filename As String
        Dim item As String
        item = CStr(ListBox1.SelectedItem)
        If item Is Nothing OrElse item.Length < 69 Then Exit Sub

        'Title 
        titolo = item.Substring(0, 28)
        titolo = RTrim(titolo)
        TextBox3.Text = titolo
        'House
        casa = item.Substring(29, 14)
        casa = RTrim(casa)
        TextBox4.Text = casa
        'Year
        anno = item.Substring(43, 5)
        anno = RTrim(anno)
        TextBox6.Text = anno
        'Kind
        genere = item.Substring(48, 13)
        genere = RTrim(genere)
        TextBox5.Text = genere
        'type
        type = item.Substring(62, 7)
        type = RTrim(type)
        TextBox1.Text = type
        'filename
        filename = item.Substring(69, item.Length - 69)
        filename = RTrim(filename)
        TextBox2.Text = filename


    End Sub
    ''' <summary>
    ''' Holds the folder that was current when the form loaded. Every path below is this plus a
    ''' subpath that begins with a backslash.
    ''' </summary>
    Dim primadir As String
    ''' <summary>
    ''' Names the subfolder whose file names fill ComboBox1.
    ''' </summary>
    Dim nomedir As String
    ''' <summary>
    ''' Holds the catalogue path set by the check boxes and passed to carica, whose parameter of the
    ''' same name hides this field.
    ''' </summary>
    Dim nometext As String
    ''' <summary>
    ''' Holds the save target for Button2 and stays empty until a check box is ticked.
    ''' </summary>
    Dim ntext As String
    Private Sub Add_iMsx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        primadir = CurDir()
        ' The lambda forwards only the typed character to the search routine below.
        AddHandler ListBox1.KeyPress, Sub(s, ev) ListBox1_KeyPress(ev.KeyChar)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' StreamWriter replaces the whole file. ntext is set only when a model check box is
        ' ticked; before that there is no list file to write, so Save does nothing.
        If ntext = "" Then Exit Sub
        Dim file As New System.IO.StreamWriter(primadir & ntext)
        Dim h As Integer
        For h = 0 To ListBox3.Items.Count - 1

            ' Each item is read by selecting it in turn, so the list ends with its last item
            ' selected. Lines are written in the list's sorted order.
            ListBox3.SelectedIndex = h

            file.WriteLine(ListBox3.SelectedItem)

        Next h

        file.Close()

        ' Resets the catalogue view to its first line after saving.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Builds a line in the layout that listbox1_click parses. Each pad width is one more than its
    ''' text box limit, so every field but the file name ends with at least one space. For example,
    ''' a 5-character title becomes that title plus 24 spaces, and the file name always starts at
    ''' column 69 (29+14+5+14+7).
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim titolo As String
        Dim casa As String
        Dim anno As String
        Dim genere As String
        Dim type As String
        Dim filename As String

        titolo = TextBox3.Text.PadRight(29, " "c)
        casa = TextBox4.Text.PadRight(14, " "c)
        anno = TextBox6.Text.PadRight(5, " "c)
        genere = TextBox5.Text.PadRight(14, " "c)
        type = TextBox1.Text.PadRight(7, " "c)
        filename = TextBox2.Text


        ' ListBox2 shows only lines added since the last load, while ListBox3 holds the whole
        ' catalogue that Button2 saves. Both are sorted, so the saved file stays in order.
        ListBox2.Sorted = True
        ListBox2.Items.Add(titolo + casa + anno + genere + type + filename)
        ListBox3.Sorted = True
        ListBox3.Items.Add(titolo + casa + anno + genere + type + filename)

        ' Label7 shows how many lines will be saved.
        Label7.Text = CStr(ListBox3.Items.Count)

    End Sub

    ''' <summary>
    ''' Selects the line whose first character equals the typed key. The loop does not stop at a
    ''' match, so the last matching line in sorted order ends up selected.
    ''' </summary>
    Private Sub ListBox1_KeyPress(ByVal keyChar As Char)
        Dim Index As Integer

        For Index = 0 To ListBox1.Items.Count - 1

            If keyChar = ListBox1.Items.Item(Index).chars(0) Then

                ListBox1.SelectedIndex = Index
            End If

        Next Index

    End Sub
    ''' <summary>
    ''' Each list removes its own selected line, matched by value. The two selections are not
    ''' linked, so a line leaves both lists only if it is selected in both.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ListBox2.Items.Remove(ListBox2.SelectedItem)
        ListBox3.Items.Remove(ListBox3.SelectedItem)
        Label7.Text = CStr(ListBox3.Items.Count)

    End Sub

    ''' <summary>
    ''' MaxLength limits only typing, so the Substring catches text assigned in code, such as from
    ''' listbox1_click. The limit of 28 leaves column 28 as the separator after Button4 pads the
    ''' title to 29.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        TextBox3.MaxLength = 28
        Dim textboxstring As String

        textboxstring = TextBox3.Text
        If Len(textboxstring) > 28 Then
            textboxstring = textboxstring.Substring(0, 28)
        End If
        TextBox3.Text = textboxstring
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged

        ' Limiting to 13 leaves at least one space after Button4 pads the field to 14.
        TextBox4.MaxLength = 13
        Dim textboxstring As String

        textboxstring = TextBox4.Text
        If Len(textboxstring) > 13 Then
            textboxstring = textboxstring.Substring(0, 13)
        End If
        TextBox4.Text = textboxstring
    End Sub

    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        ' Four characters plus the pad to 5 keep the year inside columns 43-47.
        TextBox6.MaxLength = 4
        Dim textboxstring As String

        textboxstring = TextBox6.Text
        If Len(textboxstring) > 4 Then
            textboxstring = textboxstring.Substring(0, 4)
        End If
        TextBox6.Text = textboxstring
    End Sub

    Private Sub TextBox5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        TextBox5.MaxLength = 13
        Dim textboxstring As String

        textboxstring = TextBox5.Text
        If Len(textboxstring) > 13 Then
            textboxstring = textboxstring.Substring(0, 13)
        End If
        TextBox5.Text = textboxstring
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Six characters plus the pad to 7 leave column 68 as a space before the file name.
        TextBox1.MaxLength = 6
        Dim textboxstring As String

        textboxstring = TextBox1.Text
        If Len(textboxstring) > 6 Then
            textboxstring = textboxstring.Substring(0, 6)
        End If
        TextBox1.Text = textboxstring
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' The file name is the last field and is not padded, so this limit of 20 is the only cap
        ' on line length.
        TextBox2.MaxLength = 20
        Dim textboxstring As String

        textboxstring = TextBox2.Text
        If Len(textboxstring) > 20 Then
            textboxstring = textboxstring.Substring(0, 20)
        End If
        TextBox2.Text = textboxstring

    End Sub

    ''' <summary>
    ''' Fills the form for the folder chosen by a check box. cancella must run first, since ListBox1
    ''' and the combo boxes are only appended to here, while ListBox2 and ListBox3 are cleared here.
    ''' The catalogue file is read twice: once for the view in ListBox1 and once for the editable
    ''' copy in ListBox3.
    ''' </summary>
    Public Sub carica(ByVal nometext As String)
        Dim dirname As String
        Dim nomefiletext As String
        dirname = primadir & nomedir
        nomefiletext = primadir & nometext

        Dim arrName As String()
        Dim gameline As String
        Dim copyline As String
        Dim arrCopy As String()
        Dim nfile As String
        Dim nomedate As String
        Dim nomehouse As String
        Dim nomekind As String

        nomedate = primadir & ("\date.txt")
        nomehouse = primadir & ("\house.txt")
        nomekind = primadir & ("\kind.txt")
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()


        ' ComboBox1 gets bare file names without the folder, matching what the last column of a
        ' line stores.
        Dim files As String() = Directory.GetFiles(dirname)
        For Each foundfile As String In files
            nfile = Path.GetFileName(foundfile)
            ComboBox1.Items.Add(nfile)
        Next
        arrName = File.ReadAllLines(nomefiletext)
        For Each gameline In arrName

            ListBox1.Sorted = True
            ListBox1.Items.Add(gameline)


        Next

        ' The line count here equals ListBox3's count once that list is filled.
        Label7.Text = CStr(arrName.Length)
        arrCopy = File.ReadAllLines(nomefiletext)
        For Each copyline In arrCopy
            ListBox3.Sorted = True
            ListBox3.Items.Add(copyline)



        Next

        Dim houses() As String = File.ReadAllLines(nomehouse)
        For Each house As String In houses
            ComboBox2.Items.Add(house)
            ComboBox2.Sorted = True

        Next

        ' Kinds and years keep their file order, while houses are sorted.
        Dim kinds() As String = File.ReadAllLines(nomekind)
        For Each item As String In kinds
            ComboBox3.Items.Add(item)

        Next
        Dim years() As String = File.ReadAllLines(nomedate)
        For Each year As String In years
            ComboBox5.Items.Add(year)

        Next

    End Sub
    ''' <summary>
    ''' Ticking one box clears the other three. Their handlers still run but do nothing, because
    ''' they act only when checked. Unticking a box leaves the loaded data in place.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            cancella()

            ntext = ("\msx1\dmsx1.txt")
            nomedir = ("\msx1")
            nometext = ("\msx1\dmsx1.txt")
            CheckBox2.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            carica(nometext)
        End If
    End Sub


    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            cancella()

            ntext = ("\msx2\dmsx2.txt")
            nomedir = ("\msx2")
            nometext = ("\msx2\dmsx2.txt")
            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox4.Checked = False
            carica(nometext)
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            cancella()

            ntext = ("\msx2+\dmsx2+.txt")
            nomedir = ("\msx2+")
            nometext = ("\msx2+\dmsx2+.txt")
            CheckBox2.Checked = False
            CheckBox1.Checked = False
            CheckBox4.Checked = False
            carica(nometext)

        End If

    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            cancella()

            ntext = ("\turbo\dturbo.txt")
            nomedir = ("\turbo")
            nometext = ("\turbo\dturbo.txt")
            CheckBox1.Checked = False
            CheckBox3.Checked = False
            CheckBox2.Checked = False
            carica(nometext)
        End If
    End Sub
    ''' <summary>
    ''' Empties the per-folder view and the entry fields before carica refills them, while ListBox2
    ''' and ListBox3 are cleared in carica. The text boxes are set to a single space rather than
    ''' left empty, and ComboBox4 is not touched because carica does not fill it.
    ''' </summary>
    Public Sub cancella()
        ListBox1.Items.Clear()
        ComboBox1.Text = " "
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox5.Items.Clear()
        TextBox1.Text = " "
        TextBox2.Text = " "
        TextBox3.Text = " "
        TextBox4.Text = " "
        TextBox5.Text = " "
        TextBox6.Text = " "
    End Sub
End Class
