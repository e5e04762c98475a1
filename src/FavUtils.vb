''' <summary>
''' Program-wide state. Topics, tabs and their ResID/ResTitle arrays are 1-based; slot 0 is unused.
''' </summary>
Module FavUtils
    ' False while the add-books dialog reads the library; the tooltips show only when True.
    Public AddBooksRead As Boolean = True
    ' True when the add-books dialog picks the resource type from a list box, False for radio buttons.
    Public UseTypeAsList As Boolean = True

    Public Structure OneTopic
        Dim TopicName As String
        Dim count As Integer
        Dim ResID() As String
        Dim ResTitle() As String
    End Structure
    Public Structure MasterTopicList
        Dim Count As Integer
        Dim Topics() As OneTopic
    End Structure

    Public Structure OneTab
        Dim TabName As String
        Dim count As Integer
        Dim ResID() As String
        Dim ResTitle() As String
    End Structure
    Public Structure MasterTabList
        Dim Tabs() As OneTab
    End Structure

    Public OurTabList As MasterTabList
    ' The books that the add-books dialog hands to the main window; count 0 means none.
    Public TempTabList As OneTab
End Module
