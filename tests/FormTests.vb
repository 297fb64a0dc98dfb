''' <summary>
''' Drives the Add_iMsx form as the program runs it: shown in a temporary copy of the shipped data
''' folder, which is current when it loads. One class, so the tests never change that folder at once.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh random folder under the system temp path for each test instance, so every test
    ''' copies into a folder of its own; Dispose deletes it again.
    ''' </summary>
    Private ReadOnly dataDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private form As Global.Add_iMsx.Add_iMsx

    Public Sub New()
        ' The copy must exist and be the current directory before ShowForm runs, so the form's
        ' loads and saves land in this copy and leave the shipped data beside the test assembly
        ' unchanged.
        FileIO.FileSystem.CopyDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"), dataDir)
        Directory.SetCurrentDirectory(dataDir)
        ShowForm()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The delete is recursive, removing the whole copy, including any file a save rewrote.
        Directory.Delete(dataDir, True)
    End Sub

    Private Sub ShowForm()
        ' Replaces the field, so after a test disposes the form and calls this again, every helper
        ' reaches the new form.
        form = New Global.Add_iMsx.Add_iMsx()
        form.Show()
    End Sub

    Private Function C(Of T As Control)(name As String) As T
        ' Looks up a direct child of the form by its designer name; an unknown name gives Nothing,
        ' which fails later as a NullReferenceException, while a control of the wrong kind throws
        ' InvalidCastException here.
        Return CType(form.Controls(name), T)
    End Function

    Private Function Lines(name As String) As String()
        ' Items are cast to String, so the arrays compare line by line with the arrays Shipped
        ' returns.
        Return C(Of ListBox)(name).Items.Cast(Of String)().ToArray()
    End Function

    Private Function Shipped(file As String) As String()
        ' Reads the temporary copy rather than the original, so after a save it returns what the
        ' form wrote.
        Return System.IO.File.ReadAllLines(Path.Combine(dataDir, file))
    End Function

    ' Raises a control's event the way Windows Forms does, through its protected On... method.
    Private Shared Sub Raise(target As Control, onEvent As String, e As EventArgs)
        ' Reflection finds the protected method declared on Control; Invoke dispatches virtually,
        ' so the target's own override runs and the handlers attached to the event fire.
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' The boxes are not filled in numeric order: year goes to TextBox6 and kind to TextBox5,
    ''' matching the box list in the list-click test.
    ''' </summary>
    Private Sub Fill(title As String, house As String, year As String, kind As String, type As String, file As String)
        C(Of TextBox)("TextBox3").Text = title
        C(Of TextBox)("TextBox4").Text = house
        C(Of TextBox)("TextBox6").Text = year
        C(Of TextBox)("TextBox5").Text = kind
        C(Of TextBox)("TextBox1").Text = type
        C(Of TextBox)("TextBox2").Text = file
    End Sub

    ''' <summary>
    ''' Each field is padded to the width its combo test cuts it to, plus one space, e.g. Konami's 6
    ''' letters fill 13 columns and a space makes 14 before 1986.
    ''' </summary>
    Private Const Knightmare As String =
        "Knightmare                   Konami        1986 Shooter       ROM    knightmare.rom"

    Private Sub AddKnightmare()
        Fill("Knightmare", "Konami", "1986", "Shooter", "ROM", "knightmare.rom")
        C(Of Button)("Button4").PerformClick()
    End Sub

    <Fact>
    Public Sub TickingAModelLoadsItsListAndLookupsAndReplacesTheOther()
        ' Setting Checked raises CheckedChanged at once, so the model's files are already loaded
        ' when the asserts run.
        C(Of CheckBox)("CheckBox1").Checked = True

        Assert.Equal(Shipped("msx1/dmsx1.txt"), Lines("ListBox1"))
        Assert.Equal(Shipped("msx1/dmsx1.txt"), Lines("ListBox3"))
        ' Label7 holds ListBox3's line count: 3 for the shipped list, 4 after one add, and 3 again
        ' after one line is removed.
        Assert.Equal("3", C(Of Label)("Label7").Text)
        Assert.Equal({"dmsx1.txt"}, C(Of ComboBox)("ComboBox1").Items.Cast(Of String)())
        Assert.Equal(Shipped("house.txt"), C(Of ComboBox)("ComboBox2").Items.Cast(Of String)())
        Assert.Equal(Shipped("kind.txt"), C(Of ComboBox)("ComboBox3").Items.Cast(Of String)())
        Assert.Equal(Shipped("date.txt"), C(Of ComboBox)("ComboBox5").Items.Cast(Of String)())

        ' Ticking the second model is expected to untick the first and reload both lists and the
        ' file combo from msx2.
        C(Of CheckBox)("CheckBox2").Checked = True

        Assert.False(C(Of CheckBox)("CheckBox1").Checked)
        Assert.Equal(Shipped("msx2/dmsx2.txt"), Lines("ListBox1"))
        Assert.Equal(Shipped("msx2/dmsx2.txt"), Lines("ListBox3"))
        Assert.Equal({"dmsx2.txt"}, C(Of ComboBox)("ComboBox1").Items.Cast(Of String)())
        Assert.Equal(Shipped("house.txt"), C(Of ComboBox)("ComboBox2").Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub ChoosingInAComboFillsItsBoxCutToTheBoxWidth()
        Const longValue As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        ' Each tuple gives the combo, the box it fills and the width; the 36-character value is
        ' longer than every width, so ComboBox5 puts "ABCD" in TextBox6.
        For Each pair In {("ComboBox1", "TextBox2", 20), ("ComboBox2", "TextBox4", 13), ("ComboBox3", "TextBox5", 13),
                          ("ComboBox4", "TextBox1", 6), ("ComboBox5", "TextBox6", 4)}
            Dim combo = C(Of ComboBox)(pair.Item1)
            combo.Items.Add(longValue)
            combo.SelectedItem = longValue
            Assert.Equal(longValue.Substring(0, pair.Item3), C(Of TextBox)(pair.Item2).Text)
        Next
    End Sub

    <Fact>
    Public Sub ClickingAListOneLineFillsTheBoxesAndAShortLineIsIgnored()
        C(Of CheckBox)("CheckBox1").Checked = True
        Dim list = C(Of ListBox)("ListBox1")

        ' Setting SelectedIndex raises only selection events, so Click is raised by hand; index 2
        ' of the shipped msx1 list is the Zanac line.
        list.SelectedIndex = 2
        Raise(list, "OnClick", EventArgs.Empty)

        Dim expected = {"Zanac", "Compile", "1986", "Shooter", "ROM", "zanac.rom"}
        Dim boxes = {"TextBox3", "TextBox4", "TextBox6", "TextBox5", "TextBox1", "TextBox2"}
        Assert.Equal(expected, boxes.Select(Function(b) C(Of TextBox)(b).Text))

        ' A line too short for the fixed columns must leave all six boxes as they were.
        list.Items.Add("Short line")
        list.SelectedItem = "Short line"
        Raise(list, "OnClick", EventArgs.Empty)

        Assert.Equal(expected, boxes.Select(Function(b) C(Of TextBox)(b).Text))
    End Sub

    <Fact>
    Public Sub AddStringPutsTheFixedWidthLineSortedInLists2And3()
        C(Of CheckBox)("CheckBox1").Checked = True

        AddKnightmare()

        Assert.Equal({Knightmare}, Lines("ListBox2"))
        ' Index 1 shows the line was inserted among the three shipped lines rather than appended,
        ' which would put it at 3.
        Assert.Equal(Knightmare, Lines("ListBox3")(1))
        Assert.Equal("4", C(Of Label)("Label7").Text)
    End Sub

    <Fact>
    Public Sub ClearSelectedRemovesEachListsOwnSelection()
        C(Of CheckBox)("CheckBox1").Checked = True
        AddKnightmare()
        Dim zanac = Shipped("msx1/dmsx1.txt")(2)
        ' Each list has its own selection, so Button1 must remove the new line from ListBox2 and
        ' Zanac from ListBox3.
        C(Of ListBox)("ListBox2").SelectedIndex = 0
        C(Of ListBox)("ListBox3").SelectedItem = zanac

        C(Of Button)("Button1").PerformClick()

        Assert.Empty(Lines("ListBox2"))
        Assert.DoesNotContain(zanac, Lines("ListBox3"))
        Assert.Contains(Knightmare, Lines("ListBox3"))
        Assert.Equal("3", C(Of Label)("Label7").Text)
    End Sub

    <Fact>
    Public Sub SaveWritesList3ToTheModelFileInOrder()
        ' A save with no model ticked must not disturb the copy, or the file comparison below
        ' would fail.
        C(Of Button)("Button2").PerformClick()
        C(Of CheckBox)("CheckBox1").Checked = True
        AddKnightmare()

        C(Of Button)("Button2").PerformClick()

        ' Comparing the file with ListBox3 checks both content and order; ListBox1 is expected to
        ' end with its first line selected.
        Assert.Equal(Lines("ListBox3"), Shipped("msx1/dmsx1.txt"))
        Assert.Equal(0, C(Of ListBox)("ListBox1").SelectedIndex)
    End Sub

    <Theory>
    <InlineData("CheckBox2", "msx2/dmsx2.txt")>
    <InlineData("CheckBox4", "turbo/dturbo.txt")>
    Public Sub AModelSavesBackToTheFileItLoaded(checkBox As String, listFile As String)
        Dim before = Shipped(listFile)
        C(Of CheckBox)(checkBox).Checked = True
        Assert.Equal(before, Lines("ListBox1"))
        AddKnightmare()
        C(Of Button)("Button2").PerformClick()

        ' A new form holds nothing in memory, so the extra line found after re-ticking can only
        ' come from the saved file.
        form.Dispose()
        ShowForm()
        C(Of CheckBox)(checkBox).Checked = True

        Assert.Contains(Knightmare, Lines("ListBox1"))
        Assert.Equal(before.Length + 1, Lines("ListBox1").Length)
    End Sub

    <Fact>
    Public Sub TypingATitlesFirstLetterInList1SelectsThatLine()
        C(Of CheckBox)("CheckBox1").Checked = True
        Dim list = C(Of ListBox)("ListBox1")
        Assert.NotEqual(2, list.SelectedIndex)

        ' A KeyPress of Z should select the Zanac line at index 2; the NotEqual above makes this a
        ' real change.
        Raise(list, "OnKeyPress", New KeyPressEventArgs("Z"c))

        Assert.Equal(2, list.SelectedIndex)
    End Sub

    <Fact>
    Public Sub EscClosesTheWindow()
        ' Closing a form shown without a dialog disposes it, which IsDisposed checks.
        C(Of Button)("Button3").PerformClick()

        Assert.True(form.IsDisposed)
    End Sub
End Class
