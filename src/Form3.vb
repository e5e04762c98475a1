' Lets the user pick a Logos resource type, lists that type's resources in a grid, and collects
' the chosen rows for the current tab. On load, FindResTypes asks the Logos library for every
' resource and keeps each distinct type in OurTypes. AddTopicsLocal copies those types into the
' 1-based YourTopicList, and ShowBookList fills the grid for the current topic, caching each
' topic's IDs and titles the first time it is shown. A type is chosen either from ListBox1 with
' Button2 or from twelve radio buttons whose labels are shifted by VScrollBar1's value, and
' CheckBox1 switches between the two layouts. Timer1 keeps the selection counts current, Button1
' copies the selected rows into TempTabList, and Button3 empties it before control returns to
' Form1.
Imports Logos4Lib

Public Class Form3
    ''' <summary>
    ''' Holds distinct resource types in ResID from index 0, with count giving how many slots are
    ''' filled; the array can be longer than count.
    ''' </summary>
    Private Structure ourTypes1
        Dim count As Integer
        Dim ResID() As String
    End Structure
    ''' <summary>
    ''' Scans only the filled part of OurTypes.ResID and falls through with the default False when
    ''' nothing matches. A runtime error during the comparison also yields False, so such a value is
    ''' treated as a new type.
    ''' </summary>
    Private Function IsInOurList(ByVal Restype As Object) As Boolean
        'checks if 'restype' is already entered in to our list
        ' returns TRUE if present
        ' If not then false is returned
        Dim cnt As Integer
        On Error GoTo err012
        If (OurTypes.count = 0) Then
            IsInOurList = False
            Exit Function
        End If

        For cnt = 0 To OurTypes.count - 1
            If (Restype = OurTypes.ResID(cnt)) Then
                IsInOurList = True
                Exit Function
            End If
        Next
        Exit Function
err012:
        Err.Clear()
        IsInOurList = False
    End Function
    ''' <summary>
    ''' Topic n in YourTopicList always holds OurTypes entry n - 1, because AddTopicsLocal copies
    ''' from this structure.
    ''' </summary>
    Private OurTypes As ourTypes1

    ''' <summary>
    ''' Gathers the ResourceType of every resource the library query returns into OurTypes, keeping
    ''' each type once in the order first seen, then sets F3isInited.
    ''' </summary>
    Public Sub FindResTypes()
        Dim resCnt As Long
        Dim result As LogosResourceInfoCollection
        Dim ResType As String
        Dim LogosLauncher As LogosLauncher
        Dim Logos As LogosApplication
        ' Create the Launcher
        LogosLauncher = New LogosLauncher()
        ' Launch the Application
        Logos = LogosLauncher.Application
        ' Gives slots 0 to 50 to start; more are added as further types are found.
        ReDim OurTypes.ResID(50)
        Form1.RemoveTopItems(ListBox1)
        ' this gets all books
        result = Logos.Library.GetResourcesMatchingQuery("rating:>=0")

        ' The collection is indexed from 0, so item resCnt - 1 is read while resCnt runs from 1 to
        ' Count.
        For resCnt = 1 To result.Count
            ResType = result.Item(resCnt - 1).ResourceType
            If Not IsInOurList(ResType) Then
                ' Once count passes the upper bound, the array grows by exactly one slot. For
                ' example, with slots 0 to 50 and count 51, ReDim Preserve adds index 51 for the
                ' new type.
                If OurTypes.count > UBound(OurTypes.ResID) Then ReDim Preserve OurTypes.ResID(OurTypes.count)
                OurTypes.ResID(OurTypes.count) = ResType
                OurTypes.count = OurTypes.count + 1
            End If
        Next resCnt
        F3isInited = True
    End Sub
    Public F3isInited As Boolean = False
    ''' <summary>
    ''' Gates the tooltips together with FavUtils.AddBooksRead. It is held False while a list loads
    ''' or a save runs, and set True when a grid fill completes.
    ''' </summary>
    Private AllowHover As Boolean = False
    ''' <summary>
    ''' Slot 0 is Nothing, so slots 1 to 12 match both the N in the RadioButtonN names and the topic
    ''' numbers when the scroll offset is 0.
    ''' </summary>
    Private TopicRadioButs() As RadioButton
    ''' <summary>
    ''' The 1-based index into YourTopicList.Topics of the type whose resources are in the grid.
    ''' </summary>
    Private CurTopic As Integer = 0
    ''' <summary>
    ''' Topics start at index 1; each one caches its resources' IDs and titles once ShowBookList has
    ''' loaded them, and a count of 0 means not yet loaded.
    ''' </summary>
    Private YourTopicList As FavUtils.MasterTopicList
    Private RadioButPressed As Boolean = False
    ''' <summary>
    ''' Rebuilds the topic list from OurTypes, shifting each index up by one so Topics(0) stays
    ''' unused. Every count is zeroed, so each topic's resources are fetched on first display.
    ''' </summary>
    Private Sub AddTopicsLocal()
        Dim ctr As Integer
        YourTopicList.Count = OurTypes.count
        ReDim YourTopicList.Topics(YourTopicList.Count)
        For ctr = 1 To OurTypes.count
            YourTopicList.Topics(ctr).TopicName = OurTypes.ResID(ctr - 1)
            YourTopicList.Topics(ctr).count = 0
        Next
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctr As Integer
        Dim ResText(2) As String
        Dim i1 As Integer
        Dim cnt As Integer
        ResText(0) = "Reading Resources for this type"
        ResText(1) = " "
        ResText(2) = "Please Standby..."

        ' Suppresses tooltips until loading ends; both exit paths below set it back to True.
        FavUtils.AddBooksRead = False
        Form1.ToolTip1.Hide(Form1.Button12)
        Me.Timer1.Enabled = False
        ' Showing the form and toggling TopMost brings it in front of other windows without
        ' leaving it pinned there.
        Me.Show()
        Me.TopMost = True
        Msec.msecDelay(20)
        Me.TopMost = False
        ' All selector controls start hidden; CheckBox1_Click near the end reveals the set for the
        ' stored layout.
        Me.Button2.Visible = False
        Me.ListBox1.Visible = False
        Me.Label7.Visible = False
        Me.GroupBox1.Visible = False
        Me.GroupBox2.Visible = False
        Me.CheckBox1.Checked = FavUtils.UseTypeAsList
        Me.TopicRadioButs = New RadioButton() {Nothing, Me.RadioButton1, Me.RadioButton2, Me.RadioButton3, Me.RadioButton4, _
                                    Me.RadioButton5, Me.RadioButton6, Me.RadioButton7, Me.RadioButton8, Me.RadioButton9, _
                                    Me.RadioButton10, Me.RadioButton11, Me.RadioButton12}
        ' Only the first line of TextBox1 is replaced while resource types are read; the rest of
        ' its text is kept.
        TextBox1.Lines = {"Reading Resource Types"}.Concat(TextBox1.Lines.Skip(1)).ToArray()
        Me.TextBox1.Visible = True
        Msec.msecDelay(50)
        FindResTypes()
        ' With no types there is nothing to list, so the form closes and Form1 is shown again.
        If (OurTypes.count < 1) Then
            MsgBox("No Resource types found")
            Form1.Show()
            Me.Close()
            FavUtils.AddBooksRead = True
            Exit Sub
        End If
        For ctr = 0 To OurTypes.count - 1
            ListBox1.Items.Add(OurTypes.ResID(ctr))
        Next
        TextBox1.Lines = ResText
        i1 = 0
        'find bible item
        For ctr = 0 To OurTypes.count - 1
            ' The starting type is the first one containing the bible type string, or entry 0 when
            ' none does.
            If InStr(OurTypes.ResID(ctr), "text.monograph.bible") > 0 Then
                i1 = ctr
                Exit For
            End If
        Next
        ListBox1.TopIndex = i1
        AddTopicsLocal()
        ' The type shown is OurTypes entry i1, which is topic i1 + 1.
        CurTopic = i1 + 1
        ' Labels up to twelve buttons with topics 1 onward; the current topic's button is checked
        ' only if it falls within those twelve.
        For ctr = 1 To UBound(TopicRadioButs)
            If ctr > YourTopicList.Count Then Exit For
            TopicRadioButs(ctr).Text = YourTopicList.Topics(ctr).TopicName
            If (ctr = CurTopic) Then
                TopicRadioButs(ctr).Checked = True
            End If
        Next
        Me.Label14.Text = "Type Count: " & YourTopicList.Count.ToString
        Me.Label15.Text = "Selected: #" & CurTopic.ToString & " of " & YourTopicList.Count.ToString
        Me.Label16.Text = "Type: " & YourTopicList.Topics(CurTopic).TopicName

        ' Handle vertical scroll bar properties
        If YourTopicList.Count <= UBound(Me.TopicRadioButs) Then
            VScrollBar1.Visible = False
            'hide ones we don't need
            If YourTopicList.Count < UBound(TopicRadioButs) Then
                ' Buttons past the last topic are hidden; with 7 topics, for example, buttons 8 to
                ' 12 disappear.
                For cnt = YourTopicList.Count + 1 To UBound(TopicRadioButs)
                    TopicRadioButs(cnt).Visible = False
                Next
            End If
        Else
            VScrollBar1.SmallChange = 1
            VScrollBar1.LargeChange = 2
            ' Maximum is Count - 12 + 1 with LargeChange 2, so the bar's own controls reach at
            ' most Count - 12. That offset puts the last topic on the twelfth button; for 20
            ' topics Maximum is 9 and the reachable top value is 8.
            VScrollBar1.Maximum = YourTopicList.Count - UBound(TopicRadioButs) + 1
            VScrollBar1.Minimum = 0
            ' Assigning 1 raises ValueChanged, which relabels the buttons so that button n shows
            ' topic n + 1.
            VScrollBar1.Value = 1
        End If

        ' Loads the grid for the starting type; i1 indexes OurTypes from 0.
        ShowBookList(OurTypes.ResID(i1))
        ' Timer1 starts only after the grid is filled, so the counts it reports belong to this
        ' list.
        Timer1.Enabled = True
        TextBox1.Visible = False
        ' The destination tab's name and existing book count come from Form1's current tab.
        Label2.Text = FavUtils.OurTabList.Tabs(Form1.CurTab).TabName
        Label9.Text = FavUtils.OurTabList.Tabs(Form1.CurTab).count.ToString
        Label13.Text = "√ = Already exists in '" & FavUtils.OurTabList.Tabs(Form1.CurTab).TabName & "' tab"
        ' Applies the stored list-or-radio layout, which also nudges the scroll bar so the radio
        ' labels are refreshed.
        CheckBox1_Click(sender, e)
        FavUtils.AddBooksRead = True 'must be done last

    End Sub

    ''' <summary>
    ''' Fills DataGridView1 with the resources of the type named tStr and marks those already in the
    ''' current tab. Resources come from the library on a topic's first showing and from the
    ''' YourTopicList cache after that. msg is set before each stage, so the error handler reports
    ''' the stage that failed.
    ''' </summary>
    Private Sub ShowBookList(ByVal tStr As Object)
        Dim rescnt1 As Integer
        Dim rescnt As Integer
        Dim result As LogosResourceInfoCollection
        Dim ExistsMark As String
        Dim RowResID As String
        Dim tStrNum As Integer = 0
        Dim LogosLauncher As Logos4Lib.LogosLauncher
        Dim Logos As Logos4Lib.LogosApplication
        Dim ctr As Integer
        Dim msg As String


        ' Create the Launcher
        LogosLauncher = New Logos4Lib.LogosLauncher()
        ' Launch the Application
        Logos = LogosLauncher.Application
        ' Names shorter than five characters are ignored, and the grid is left as it is.
        If (Len(tStr) < 5) Then
            Exit Sub
        End If
        On Error GoTo err014
        msg = "Invalid resource type passed."
        result = Logos.Library.GetResourcesByResourceType(CStr(tStr))
        If (TypeName(result) = vbNullString) Then

            Exit Sub
        Else
            DataGridView1.Enabled = False
            ' An empty row is put in at 0 after sorting, since runtimes differ on where empty
            ' cells sort. Row 0 is hidden and left unnumbered, and the timer and Save both skip it.
            DataGridView1.Rows.Clear()
            msg = "Error adding title to list."
            ' Maps the type name back to its 1-based topic number. The number stays 0 when no
            ' topic has that name, and control then falls through to the handler, which shows the
            ' current message.
            For rescnt1 = 1 To YourTopicList.Count
                If tStr = YourTopicList.Topics(rescnt1).TopicName Then
                    tStrNum = rescnt1
                    Exit For
                End If
            Next rescnt1
            If (tStrNum > 0) Then

                ' Only the first showing copies the library result into the cache, using slots 1
                ' to Count with slot 0 unused. For example, 40 resources fill ResID(1) to
                ' ResID(40).
                If YourTopicList.Topics(tStrNum).count < 1 Then
                    YourTopicList.Topics(tStrNum).count = result.Count
                    ReDim YourTopicList.Topics(tStrNum).ResID(YourTopicList.Topics(tStrNum).count)
                    ReDim YourTopicList.Topics(tStrNum).ResTitle(YourTopicList.Topics(tStrNum).count)

                    For rescnt = 1 To YourTopicList.Topics(tStrNum).count
                        YourTopicList.Topics(tStrNum).ResID(rescnt) = result.Item(rescnt - 1).ResourceId
                        YourTopicList.Topics(tStrNum).ResTitle(rescnt) = result.Item(rescnt - 1).Title
                    Next
                End If

                For rescnt = 1 To result.Count
                    ' The columns are the exists mark, the row number, the resource ID and the
                    ' title; the first two are filled after sorting.
                    DataGridView1.Rows.Add("", "", YourTopicList.Topics(tStrNum).ResID(rescnt), YourTopicList.Topics(tStrNum).ResTitle(rescnt))
                Next rescnt
                ' sort it
                msg = "Error sorting list."
                DataGridView1.Sort(Column1, System.ComponentModel.ListSortDirection.Ascending)
                ' Insert(0, 1) adds one blank row at index 0 after the sort, so the data rows run
                ' from 1 to RowCount - 1.
                DataGridView1.Rows.Insert(0, 1)
                DataGridView1.Rows(0).Visible = False
                ' Number the Rows
                msg = "Error numbering list."
                ' Numbers follow the sorted order, so row 1 gets "1". The check mark is set when
                ' the row's ID equals any ID held in the current tab.
                For ctr = 1 To DataGridView1.RowCount - 1
                    ExistsMark = " "
                    ' The tab's ResID array is compared from 1 to count.
                    RowResID = DataGridView1.Rows(ctr).Cells(2).Value
                    If FavUtils.OurTabList.Tabs(Form1.CurTab).count > 0 Then
                        For rescnt1 = 1 To FavUtils.OurTabList.Tabs(Form1.CurTab).count
                            If FavUtils.OurTabList.Tabs(Form1.CurTab).ResID(rescnt1) = RowResID Then
                                ExistsMark = "√"
                                Exit For
                            End If
                        Next rescnt1
                    End If
                    ' SetValues with two values writes only the first two cells, leaving the ID
                    ' and title in place.
                    DataGridView1.Rows(ctr).SetValues(New Object() {ExistsMark, ctr.ToString})
                Next ctr
                Label4.Text = CStr(YourTopicList.Topics(tStrNum).count)
                msg = "Error cleaning up after list."
                Me.DataGridView1.Enabled = True
                Me.DataGridView1.ClearSelection()
                ' Hover tooltips come back only once the grid is complete.
                Me.AllowHover = True
                Exit Sub
            End If
        End If
err014:
        MsgBox(msg)
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Copies the selected grid rows into TempTabList from slot 1, skipping the hidden row 0, then
    ''' returns to Form1. An empty selection, once the user confirms, leaves TempTabList.count at 0.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ctr As Integer
        Dim ctr1 As Integer
        Dim selCnt As Integer
        Dim val As Integer
        val = 1
        AllowHover = False
        selCnt = Me.DataGridView1.SelectedRows.Count
        If selCnt < 1 Then
            Dim answer As MsgBoxResult
            answer = MsgBox("You have clicked SAVE, but you have no books selected." & ControlChars.NewLine & "Do you want to Exit the add books window?", MsgBoxStyle.YesNo, "No Selections Found")


            If answer = MsgBoxResult.No Then
                Exit Sub
            End If
            TempTabList.count = 0
        Else
            ' Label11 holds selected plus existing books, as computed by Timer1_Tick. Above 250,
            ' selCnt shrinks to the room left in the tab; for example, 240 existing and 20
            ' selected give 260, so only 10 rows are taken.
            If (CInt(Me.Label11.Text) > 250) Then
                Dim answer As MsgBoxResult
                answer = MsgBox("You have selected more books than are permitted in your current Tab!" & _
                                ControlChars.NewLine & "You are only permitted " & 250 & "books in a single Tab." & _
                                ControlChars.NewLine & "Do you want mFav to just truncate the list for you?", MsgBoxStyle.YesNo)
                If answer = MsgBoxResult.No Then
                    Exit Sub
                End If
                selCnt = 250 - CInt(Label9.Text)

                ' Truncate list
            End If
            ' Walks the first selCnt entries of SelectedRows backwards. Row 0 is skipped, so if it
            ' is among them, one row fewer is kept.
            For ctr = selCnt - 1 To 0 Step -1
                ctr1 = Me.DataGridView1.SelectedRows.Item(ctr).Index()
                If ctr1 > 0 Then
                    ' The first kept row resets both arrays to slots 0 and 1, dropping any earlier
                    ' contents; later rows grow them one slot at a time with Preserve.
                    If val = 1 Then
                        ReDim TempTabList.ResID(1)
                        ReDim TempTabList.ResTitle(1)
                    Else
                        ReDim Preserve TempTabList.ResID(val)
                        ReDim Preserve TempTabList.ResTitle(val)
                    End If
                    TempTabList.ResID(val) = Me.DataGridView1.Rows(ctr1).Cells(2).Value
                    TempTabList.ResTitle(val) = Me.DataGridView1.Rows(ctr1).Cells(3).Value
                    val = val + 1
                End If
            Next ctr
            ' val - 1 books were kept (none when the tab is already full); slot 0 is unused.
            TempTabList.count = val - 1
        End If
        ' Timer1 stops while the form is hidden, and AllowHover is reset for the next time the
        ' form is shown.
        Form1.Show()
        Me.Timer1.Enabled = False
        Me.Hide()
        AllowHover = True
    End Sub


    ''' <summary>
    ''' Each tooltip handler shows its text for 2000 ms just above its control, and only when both
    ''' AllowHover and FavUtils.AddBooksRead are True, so no tips appear while a list loads.
    ''' </summary>
    Private Sub Button1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Saves all the resource names that you selected in the list and adds them to your current mFav tab.", Me, Button1.Location.X, Button1.Location.Y - 7, 2000)
        End If
    End Sub

    ''' <summary>
    ''' Loads the type at the top of the list box's visible area, using TopIndex rather than the
    ''' selected item. If that text matches no OurTypes entry, i1 stays 0 and the first type is
    ''' loaded while CurTopic is left unchanged.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ctr As Integer
        Dim i1 As Integer = 0
        Dim tStr As String
        Dim ResText(2) As String
        ResText(0) = "Reading Resources for this type"
        ResText(1) = " "
        ResText(2) = "Please Standby..."
        RadioButPressed = False
        Me.AllowHover = False
        tStr = CStr(ListBox1.Items.Item(ListBox1.TopIndex))
        TextBox1.Lines = ResText
        TextBox1.Refresh()
        TextBox1.Visible = True
        For ctr = 0 To OurTypes.count - 1
            If OurTypes.ResID(ctr) = tStr Then
                i1 = ctr
                CurTopic = i1 + 1
                Exit For
            End If
        Next ctr
        ShowBookList(OurTypes.ResID(i1))
        ' The selected count reads 0 until Timer1 next updates it from the new grid.
        Label5.Text = "0"
        TextBox1.Visible = False
        AllowHover = True
        Me.Label15.Text = "Selected: #" & CurTopic.ToString & " of " & YourTopicList.Count.ToString
        Me.Label16.Text = "Type: " & YourTopicList.Topics(CurTopic).TopicName
    End Sub

    Private Sub Button2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Changes the Logos4 resource type to the one you have selected in the above selector box.", Me, Button2.Location.X, Button2.Location.Y - 7, 2000)
        End If
    End Sub
    ''' <summary>
    ''' Maps the clicked button to a topic by the number in its name plus the scroll offset, clamped
    ''' to the last topic. For example, offset 3 and RadioButton5 load topic 8.
    ''' </summary>
    Private Sub RadioButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.Click, RadioButton2.Click, RadioButton1.Click, RadioButton9.Click, RadioButton8.Click, RadioButton7.Click, RadioButton6.Click, RadioButton5.Click, RadioButton4.Click, RadioButton11.Click, RadioButton10.Click, RadioButton12.Click
        ' find radio button clicked and check if it is already checked
        Dim ctr As Integer
        Dim i1 As Integer = 0
        Dim ResText(2) As String
        ResText(0) = "Reading Resources for this type"
        ResText(1) = " "
        ResText(2) = "Please Standby..."
        RadioButPressed = True

        For ctr = 1 To UBound(TopicRadioButs)
            If (sender.name = "RadioButton" & ctr.ToString) Then
                i1 = ctr
                Exit For
            End If
        Next ctr
        If i1 > 0 Then
            Me.AllowHover = False
            ' This is my radio button
            TextBox1.Lines = ResText
            TextBox1.Refresh()
            TextBox1.Visible = True
            'if scroll bar is visible then go for it
            CurTopic = IIf(i1 + Me.VScrollBar1.Value > YourTopicList.Count, YourTopicList.Count, i1 + Me.VScrollBar1.Value)
            ShowBookList(YourTopicList.Topics(CurTopic).TopicName)
            Label5.Text = "0"
            TextBox1.Visible = False
            Me.AllowHover = True
            ' Keeps the list box in step, since topic n is list entry n - 1.
            Me.ListBox1.TopIndex = CurTopic - 1
        End If

        ' Relabeling also re-checks the button for CurTopic and clears the others.
        Me.UpdateRadioTypes()
        Me.Label15.Text = "Selected: #" & CurTopic.ToString & " of " & YourTopicList.Count.ToString
        Me.Label16.Text = "Type: " & YourTopicList.Topics(CurTopic).TopicName

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' do nothing
    End Sub


    ''' <summary>
    ''' Recomputes the selection counts on each tick, subtracting the hidden row 0 once if it is
    ''' selected. Label5 then shows the selected books and Label11 adds the tab's existing count;
    ''' Button1_Click reads Label11 for the 250 limit.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim ctr1 As Integer
        Dim Total As Integer
        Total = Me.DataGridView1.SelectedRows.Count
        If (Me.DataGridView1.SelectedRows.Count > 0) Then
            For ctr1 = 0 To Me.DataGridView1.SelectedRows.Count - 1

                If Me.DataGridView1.SelectedRows.Item(ctr1).Index() = 0 Then
                    Total = Total - 1
                    Exit For
                End If
            Next ctr1
        End If

        Label5.Text = Total.ToString

        Label11.Text = CStr(Total + FavUtils.OurTabList.Tabs(Form1.CurTab).count)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' aborted out of add books
        Form1.Show()
        Me.Timer1.Enabled = False
        ' A count of 0 leaves no selected books to add, the same result as an empty Save.
        TempTabList.count = 0
        ' reset session value
        Me.Hide()

    End Sub
    Private Sub Button3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Abort adding books to your current mFav tab.", Me, Button3.Location.X, Button3.Location.Y - 7, 2000)
        End If

    End Sub
    Private Sub Label6_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Shows how many books that you have selected in the list to the left.", Me, Label6.Location.X, Label6.Location.Y - 10, 2000)
        End If
    End Sub
    Private Sub Label3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Shows the total number of book in the list to the left.", Me, Label3.Location.X, Label3.Location.Y - 10, 2000)
        End If
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Shows you the name of the current Tab in mFav that you will be adding books to.", Me, Label1.Location.X, Label1.Location.Y - 10, 2000)
        End If
    End Sub
    Private Sub Label8_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Shows how many books that already exist in your current mFav tab. (does not include the ones you selected here)", Me, Label8.Location.X, Label8.Location.Y - 10, 2000)
        End If
    End Sub
    Private Sub Label10_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label10.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Shows the total number of books which will be in your mFav tab (includes your selections + existing books).", Me, Label10.Location.X, Label10.Location.Y - 10, 2000)
        End If
    End Sub

    Private Sub Label7_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseHover
        If (AllowHover And FavUtils.AddBooksRead) Then
            Me.ToolTip1.Show("Use the selector box to the right to select a resource category to be shown in the list. Then press the Change Resource Type button to read Logos4's available book for your category.", Me, Label7.Location.X, Label7.Location.Y - 10, 2000)
        End If
    End Sub
    ''' <summary>
    ''' Focusing the scroll bar on hover lets wheel input reach VScrollBar1_MouseWheel without a
    ''' click.
    ''' </summary>
    Private Sub VScrollBar1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.MouseHover
        ' Set the focus to the scroll bar
        VScrollBar1.Focus()
    End Sub

    Private Sub VScrollBar1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles VScrollBar1.MouseWheel
        ' A positive delta is away from the user and scrolls up; a negative one scrolls down, one
        ' step either way.
        If e.Delta > 0 Then
            ' If a full SmallChange step would go below 0, a step of 1 is tried instead; the same
            ' fallback applies at Maximum below.
            If VScrollBar1.Value - VScrollBar1.SmallChange >= 0 Then
                VScrollBar1.Value = VScrollBar1.Value - VScrollBar1.SmallChange
            ElseIf VScrollBar1.Value - 1 >= 0 Then
                VScrollBar1.Value = VScrollBar1.Value - 1
            End If
        Else
            If VScrollBar1.Value + VScrollBar1.SmallChange <= VScrollBar1.Maximum Then
                VScrollBar1.Value = VScrollBar1.Value + VScrollBar1.SmallChange
            ElseIf VScrollBar1.Value + 1 <= VScrollBar1.Maximum Then
                VScrollBar1.Value = VScrollBar1.Value + 1
            End If
        End If
    End Sub

    Private Sub VScrollBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        ' Keeps the twelfth button on or before the last topic. With 20 topics, a value of 9 is
        ' pulled back to 8. The reassignment raises ValueChanged again, and that pass relabels the
        ' buttons. With 12 topics or fewer the value goes back to 0.
        If UBound(TopicRadioButs) + VScrollBar1.Value > YourTopicList.Count Then
            VScrollBar1.Value = Math.Max(0, YourTopicList.Count - UBound(TopicRadioButs))
        Else
            ' A value inside the range relabels the buttons directly.
            If VScrollBar1.Value >= 0 And UBound(TopicRadioButs) + VScrollBar1.Value <= YourTopicList.Count Then
                UpdateRadioTypes()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Relabels button n with topic n plus the scroll offset, capped at the last topic, and checks
    ''' only the button whose label equals the current topic's name. When that topic is scrolled out
    ''' of view, no button is checked. With 20 topics and offset 8, the buttons show topics 9 to 20.
    ''' </summary>
    Private Sub UpdateRadioTypes()
        Dim RadVal As Integer = 0
        Dim ctr As Integer
        Dim TopicNum As Integer
        Dim tStr As String
        For ctr = 1 To UBound(TopicRadioButs)
            ' Radio button types with Slider control
            TopicNum = IIf(ctr + Me.VScrollBar1.Value > YourTopicList.Count, YourTopicList.Count, ctr + Me.VScrollBar1.Value)
            tStr = YourTopicList.Topics(TopicNum).TopicName
            TopicRadioButs(ctr).Text = tStr
            TopicRadioButs(ctr).Checked = False
            If tStr = YourTopicList.Topics(CurTopic).TopicName Then
                RadVal = ctr
            End If
        Next
        ' Set the radio button value
        If RadVal > 0 Then
            TopicRadioButs(RadVal).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Hovering the grid gives it focus, so the wheel scrolls the book list.
    ''' </summary>
    Private Sub DataGridView1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.MouseHover
        Me.DataGridView1.Focus()
    End Sub

    ''' <summary>
    ''' Hovering the radio group sends wheel input to the scroll bar, so the wheel pages through
    ''' topics.
    ''' </summary>
    Private Sub GroupBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBox1.MouseHover
        Me.VScrollBar1.Focus()
    End Sub
    ''' <summary>
    ''' When checked, shows the list box with Button2; when unchecked, shows the radio groups.
    ''' Either way it resizes the form to the matching width and stores the choice in
    ''' FavUtils.UseTypeAsList, which Load reads on the next opening.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If (Me.CheckBox1.Checked = True) Then
            ' show list selector
            Me.Button2.Visible = True
            Me.ListBox1.Visible = True
            Me.Label7.Visible = True
            Me.GroupBox1.Visible = False
            Me.GroupBox2.Visible = False
            Me.Width = ListTypeWid
        Else
            ' Show radio box selector
            Me.GroupBox1.Visible = True
            Me.GroupBox2.Visible = True
            Me.Width = RadioTypeWid
            Me.Button2.Visible = False
            Me.ListBox1.Visible = False
            Me.Label7.Visible = False
            ' make slight change for scroll bar
            If Me.VScrollBar1.Value > 1 Then
                ' The value changes by one in either direction so that ValueChanged runs and
                ' relabels the buttons; from 1 it goes to 2, and from 0 to 1.
                Me.VScrollBar1.Value = Me.VScrollBar1.Value - 1
            Else
                Me.VScrollBar1.Value = Me.VScrollBar1.Value + 1
            End If
        End If
        FavUtils.UseTypeAsList = Me.CheckBox1.Checked
    End Sub
    ''' <summary>
    ''' Form widths in pixels for the radio and list layouts.
    ''' </summary>
    Private RadioTypeWid As Integer = 1270
    Private ListTypeWid As Integer = 997

End Class
