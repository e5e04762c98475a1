''' <summary>
''' Drives the main window and the add-books dialog as the program joins them: the default
''' instances from My.Forms, on a library file that each test writes and names in LOGOS4_LIBRARY.
''' </summary>
Public Class AddBooksTests
    Implements IDisposable

    ' Three types in the order they first appear; the Bible type's books out of order.
    Private Shared ReadOnly ThreeTypes() As String = {
        "LLS:D2|text.monograph.dictionary|Dict Two", "LLS:B3|text.monograph.bible|Bible Three",
        "LLS:B1|text.monograph.bible|Bible One", "LLS:L1|text.monograph.lexicon|Lex One",
        "LLS:D1|text.monograph.dictionary|Dict One", "LLS:B2|text.monograph.bible|Bible Two"}

    ''' <summary>
    ''' Each read returns the current default instance from My.Forms, so after Dispose sets it to
    ''' Nothing the next read builds a fresh window.
    ''' </summary>
    Private ReadOnly Property Main As Form1
        Get
            Return moreFavs.My.MyProject.Forms.Form1
        End Get
    End Property

    Private ReadOnly Property Dialog As Form3
        Get
            Return moreFavs.My.MyProject.Forms.Form3
        End Get
    End Property

    ''' <summary>
    ''' Runs after every test. Clearing both default instances disposes the windows, so the next
    ''' test starts with new ones. OurTabList needs no reset, because a new Form1's Load ReDims Tabs
    ''' to a single empty Favorites tab.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        moreFavs.My.MyProject.Forms.Form3 = Nothing
        moreFavs.My.MyProject.Forms.Form1 = Nothing
        FavUtils.UseTypeAsList = True
        ' A new OneTab has count 0, so a hand-over left by a failed test is not appended when the
        ' next main window becomes visible.
        FavUtils.TempTabList = New FavUtils.OneTab()
    End Sub

    ''' <summary>
    ''' Writes the library ("id|type|title" a line, rating 0), shows the main window and presses
    ''' Add Books.
    ''' </summary>
    Private Sub OpenAddBooks(ByVal ParamArray books() As String)
        Dim path As String = IO.Path.GetTempFileName()
        ' "LLS:B1|text.monograph.bible|Bible One" becomes four tab-separated fields ending in
        ' rating 0. The library only keeps lines with at least four fields. With no books, the
        ' temp file stays empty and so does the library.
        IO.File.WriteAllLines(path, books.Select(Function(b) b.Replace("|", ControlChars.Tab) & ControlChars.Tab & "0"))
        ' This must be set before the click, because the library reads the file in its
        ' constructor.
        Environment.SetEnvironmentVariable("LOGOS4_LIBRARY", path)
        ' The first Show runs Form1_Load, which creates the Favorites tab that FillTab and TabIds
        ' index.
        Main.Show()
        Main.Button12.PerformClick()
    End Sub

    ''' <summary>
    ''' Runs act while a timer waits for the message box that it opens, presses the button named
    ''' answer there, and returns the box's message.
    ''' </summary>
    Private Function Answering(ByVal answer As String, ByVal act As Action) As String
        Dim said As String = Nothing
        ' A message box blocks act() in its own message loop. This form timer ticks inside that
        ' loop on the same thread, so the handler can find the box while act is still running.
        Dim waiter As New Timer With {.Interval = 50}
        AddHandler waiter.Tick,
            Sub()
                Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                If box Is Nothing Then Exit Sub
                ' The timer stops before the button is pressed, so a box opened later in act is
                ' left alone. If no box ever opens, said stays Nothing.
                waiter.Stop()
                ' Reads the text through reflection, which relies on the box's form type having a
                ' private msgbox_text field.
                said = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                box.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
            End Sub
        waiter.Start()
        act()
        waiter.Dispose()
        Return said
    End Function

    Private Sub SelectRows(ByVal ParamArray rows() As Integer)
        ' Clearing first keeps an earlier selection from adding to the count. Row 0 is the
        ' dialog's hidden row, so books start at row 1.
        Dialog.DataGridView1.ClearSelection()
        For Each row As Integer In rows
            Dialog.DataGridView1.Rows(row).Selected = True
        Next
        ' msecDelay keeps pumping messages, so a form timer can tick during the wait.
        Msec.msecDelay(300) ' lets Timer1 count the selection
    End Sub

    Private Function ShownIds() As String()
        ' Skips hidden row 0 and reads column 2. For three Bible books, RowCount is 4 and the
        ' range is 1 to 3.
        Return Enumerable.Range(1, Dialog.DataGridView1.RowCount - 1).Select(Function(r) CStr(Dialog.DataGridView1.Rows(r).Cells(2).Value)).ToArray()
    End Function

    Private Function TabIds() As String()
        Dim tab As FavUtils.OneTab = FavUtils.OurTabList.Tabs(Main.CurTab)
        ' With count 0 the range is empty, so a tab whose ResID was never allocated gives an empty
        ' array.
        Return Enumerable.Range(1, tab.count).Select(Function(i) tab.ResID(i)).ToArray()
    End Function

    ''' <summary>
    ''' Puts count books into the current tab, as earlier saves would have.
    ''' </summary>
    Private Sub FillTab(ByVal count As Integer)
        Main.Show()
        With FavUtils.OurTabList.Tabs(Main.CurTab)
            .count = count
            ' ReDim gives slots 0 to count, and slot 0 stays unused, as in the 1-based tab arrays.
            ReDim .ResID(count)
            ReDim .ResTitle(count)
            For i As Integer = 1 To count
                .ResID(i) = "OLD:" & i
                .ResTitle(i) = "Old " & i
            Next
        End With
    End Sub

    <Fact>
    Public Sub AddBooksListsTheLibraryWithTheBibleTypeChosen()
        OpenAddBooks(ThreeTypes)
        Assert.False(Main.Visible)
        Assert.Equal({"text.monograph.dictionary", "text.monograph.bible", "text.monograph.lexicon"}, Dialog.ListBox1.Items.Cast(Of String)().ToArray())
        ' The Bible type is the second to appear, which is why the next assertions expect "#2 of
        ' 3" and the rows come out sorted as B1, B2, B3.
        Assert.Equal("text.monograph.bible", Dialog.ListBox1.Items(Dialog.ListBox1.TopIndex))
        Assert.False(Dialog.DataGridView1.Rows(0).Visible)
        Assert.Equal({"LLS:B1", "LLS:B2", "LLS:B3"}, ShownIds())
        Assert.Equal({"1", "2", "3"}, Enumerable.Range(1, 3).Select(Function(r) CStr(Dialog.DataGridView1.Rows(r).Cells(1).Value)).ToArray())
        Assert.Equal("3", Dialog.Label4.Text)
        Assert.Equal("Favorites", Dialog.Label2.Text)
        Assert.Equal("0", Dialog.Label9.Text)
        Assert.Equal("Type Count: 3", Dialog.Label14.Text)
        Assert.Equal("Selected: #2 of 3", Dialog.Label15.Text)
        Assert.Equal("Type: text.monograph.bible", Dialog.Label16.Text)

        ' More than 51 types.
        OpenAddBooks(Enumerable.Range(1, 52).Select(Function(i) "LLS:" & i & "|type." & i & "|Book " & i).ToArray())
        Assert.Equal("Type Count: 52", Dialog.Label14.Text)
    End Sub

    <Fact>
    Public Sub AnEmptyLibrarySaysSoAndGoesBack()
        ' The box appears during the Add Books click, so the whole OpenAddBooks call runs inside
        ' Answering.
        Dim said As String = Answering("OK", Sub() OpenAddBooks())
        Assert.Equal("No Resource types found", said)
        Assert.True(Main.Visible)
        Assert.False(Dialog.Visible)
    End Sub

    <Fact>
    Public Sub ChangeResourceTypeShowsTheTypeChosenInTheList()
        OpenAddBooks(ThreeTypes)
        ' TopIndex 0 picks the first listed type, the dictionary type. Its two books come out
        ' sorted as D1 then D2.
        Dialog.ListBox1.TopIndex = 0
        Dialog.Button2.PerformClick()
        Assert.Equal({"LLS:D1", "LLS:D2"}, ShownIds())
        Assert.Equal("Selected: #1 of 3", Dialog.Label15.Text)
        Assert.Equal("Type: text.monograph.dictionary", Dialog.Label16.Text)
    End Sub

    <Fact>
    Public Sub RadioButtonsFollowTheScrollBar()
        ' Fourteen types for twelve buttons, with the Bible type third (index 2).
        Dim types() As String = Enumerable.Range(1, 14).Select(Function(i) If(i = 3, "text.monograph.bible", "type." & i.ToString("00"))).ToArray()
        FavUtils.UseTypeAsList = False
        ' The index i here is zero-based, so type.04 at index 3 holds the book LLS:3.
        OpenAddBooks(types.Select(Function(t, i) "LLS:" & i & "|" & t & "|Book " & i).ToArray())
        Dim buttons() As RadioButton = {Nothing, Dialog.RadioButton1, Dialog.RadioButton2, Dialog.RadioButton3, Dialog.RadioButton4,
            Dialog.RadioButton5, Dialog.RadioButton6, Dialog.RadioButton7, Dialog.RadioButton8, Dialog.RadioButton9,
            Dialog.RadioButton10, Dialog.RadioButton11, Dialog.RadioButton12}
        Dim shows = Sub()
                        For n As Integer = 1 To 12
                            ' Button n shows types(n + Value - 1). With Value 0, button 1 shows
                            ' types(0).
                            Assert.Equal(types(n + Dialog.VScrollBar1.Value - 1), buttons(n).Text)
                        Next
                    End Sub
        Assert.True(Dialog.VScrollBar1.Visible)
        shows()
        Assert.True(buttons(3 - Dialog.VScrollBar1.Value).Checked)

        buttons(4 - Dialog.VScrollBar1.Value).PerformClick()
        Assert.Equal({"LLS:3"}, ShownIds())
        Assert.Equal("Type: type.04", Dialog.Label16.Text)

        Dialog.VScrollBar1.Value = 0
        shows()
        Assert.True(buttons(4).Checked)
        ' The highest value is pulled back so that the twelfth button shows the last type.
        Dialog.VScrollBar1.Value = Dialog.VScrollBar1.Maximum
        ' With twelve buttons, Value 2 puts types(2 + 12 - 1) = types(13), the last type, on
        ' button 12.
        Assert.Equal(2, Dialog.VScrollBar1.Value)
        shows()
        Assert.True(buttons(2).Checked)
        ' A notch towards the user scrolls down one step; one away scrolls back up.
        Dim wheel = GetType(Control).GetMethod("OnMouseWheel", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' A delta of +120 moves Value from 2 to 1. The checked type.04 (index 3) then sits on
        ' button 3.
        wheel.Invoke(Dialog.VScrollBar1, {New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120)})
        Assert.Equal(1, Dialog.VScrollBar1.Value)
        shows()
        Assert.True(buttons(3).Checked)
    End Sub

    <Fact>
    Public Sub TheSelectorStyleSwitchesAndHolds()
        ' OnClick is protected, so it is invoked through reflection to toggle CheckBox1 as a user
        ' click would.
        Dim click = Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Dialog.CheckBox1, {EventArgs.Empty})
        OpenAddBooks(ThreeTypes)
        Assert.Equal(997, Dialog.Width)
        click()
        Assert.Equal(1270, Dialog.Width)
        Assert.True(Dialog.GroupBox1.Visible)
        Assert.False(Dialog.ListBox1.Visible)
        Dialog.Button3.PerformClick()
        ' After Cancel and reopening, the box is unchecked but the radio-button width of 1270
        ' remains.
        Main.Button12.PerformClick()
        Assert.False(Dialog.CheckBox1.Checked)
        Assert.Equal(1270, Dialog.Width)
        click()
        Assert.Equal(997, Dialog.Width)
        Assert.True(Dialog.ListBox1.Visible)
    End Sub

    <Fact>
    Public Sub CountsFollowTheSelectionAndTheTab()
        FillTab(5)
        OpenAddBooks(ThreeTypes)
        ' Row 0 is hidden and not counted, so rows 1 and 3 give 2. Label11 shows 5 + 2 = 7.
        SelectRows(0, 1, 3)
        Assert.Equal("2", Dialog.Label5.Text)
        Assert.Equal("7", Dialog.Label11.Text)
    End Sub

    <Fact>
    Public Sub SaveAddsTheSelectedBooksToTheTab()
        OpenAddBooks(ThreeTypes)
        SelectRows(1, 3)
        Dialog.Button1.PerformClick()
        Assert.True(Main.Visible)
        ' The sort makes the check independent of the order in which the books were added.
        Assert.Equal({"LLS:B1", "LLS:B3"}, TabIds().OrderBy(Function(id) id).ToArray())
        Assert.Equal(2, Main.ListBox1.Items.Count)
        Assert.Equal(0, FavUtils.TempTabList.count)

        Main.Button12.PerformClick()
        ' On reopening, rows B1 and B3 carry the mark for books already in the tab, and B2 is
        ' blank.
        Assert.Equal({"√", " ", "√"}, Enumerable.Range(1, 3).Select(Function(r) CStr(Dialog.DataGridView1.Rows(r).Cells(0).Value)).ToArray())
        Assert.Equal("2", Dialog.Label9.Text)
    End Sub

    <Fact>
    Public Sub SaveWithNothingSelectedAsksFirst()
        OpenAddBooks(ThreeTypes)
        SelectRows()
        Answering("No", Sub() Dialog.Button1.PerformClick())
        Assert.True(Dialog.Visible)
        Answering("Yes", Sub() Dialog.Button1.PerformClick())
        Assert.True(Main.Visible)
        Assert.Empty(TabIds())
    End Sub

    <Fact>
    Public Sub SavePastTwoHundredFiftyKeepsOnlyWhatFits()
        ' 248 + 3 = 251 goes past 250. Answering Yes keeps only the 2 that fit.
        FillTab(248)
        OpenAddBooks(ThreeTypes)
        SelectRows(1, 2, 3)
        Assert.Equal("251", Dialog.Label11.Text)
        Answering("No", Sub() Dialog.Button1.PerformClick())
        Assert.True(Dialog.Visible)
        Assert.Equal(248, TabIds().Length)
        Answering("Yes", Sub() Dialog.Button1.PerformClick())
        Assert.Equal(250, TabIds().Length)

        ' A full tab takes nothing more.
        Main.Button12.PerformClick()
        SelectRows(1)
        Answering("Yes", Sub() Dialog.Button1.PerformClick())
        Assert.Equal(250, TabIds().Length)
    End Sub

    <Fact>
    Public Sub CancelGoesBackWithNothingAdded()
        OpenAddBooks(ThreeTypes)
        ' Books are selected first, so the empty tab shows that Cancel discarded them.
        SelectRows(1, 2)
        Dialog.Button3.PerformClick()
        Assert.True(Main.Visible)
        Assert.False(Dialog.Visible)
        Assert.Empty(TabIds())
    End Sub
End Class
