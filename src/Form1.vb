Public Class Form1
    ''' <summary>
    ''' The current tab, an index into FavUtils.OurTabList.Tabs (1-based, slot 0 unused).
    ''' </summary>
    Public CurTab As Integer = 1

    Public Sub RemoveTopItems(ByVal lb As ListBox)
        lb.Items.Clear()
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ReDim FavUtils.OurTabList.Tabs(1)
        FavUtils.OurTabList.Tabs(1).TabName = "Favorites"
        ShowTab()
    End Sub

    ''' <summary>
    ''' When the add-books dialog shows this window again, the books it left in TempTabList are
    ''' appended to the current tab.
    ''' </summary>
    Private Sub Form1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim ctr As Integer
        If Not Me.Visible Or TempTabList.count < 1 Then Exit Sub
        With FavUtils.OurTabList.Tabs(CurTab)
            ReDim Preserve .ResID(.count + TempTabList.count)
            ReDim Preserve .ResTitle(.count + TempTabList.count)
            For ctr = 1 To TempTabList.count
                .ResID(.count + ctr) = TempTabList.ResID(ctr)
                .ResTitle(.count + ctr) = TempTabList.ResTitle(ctr)
            Next
            .count = .count + TempTabList.count
        End With
        TempTabList.count = 0
        ShowTab()
    End Sub

    Private Sub ShowTab()
        Dim ctr As Integer
        RemoveTopItems(Me.ListBox1)
        For ctr = 1 To FavUtils.OurTabList.Tabs(CurTab).count
            Me.ListBox1.Items.Add(FavUtils.OurTabList.Tabs(CurTab).ResTitle(ctr) & "  (" & FavUtils.OurTabList.Tabs(CurTab).ResID(ctr) & ")")
        Next
        Me.Label1.Text = FavUtils.OurTabList.Tabs(CurTab).TabName & ": " & FavUtils.OurTabList.Tabs(CurTab).count.ToString & " books"
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' The dialog is loaded afresh each time, so it reads the library and the tab again.
        Me.Hide()
        If Form3.F3isInited Then Form3.Close()
        Form3.Show()
    End Sub

    Private Sub Button12_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.MouseHover
        If FavUtils.AddBooksRead Then
            Me.ToolTip1.Show("Adds books from your Logos4 library to your current mFav tab.", Me, Button12.Location.X, Button12.Location.Y - 7, 2000)
        End If
    End Sub
End Class
