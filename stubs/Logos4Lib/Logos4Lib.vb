' Stand-in for the Logos 4 automation library (Logos4Lib), which can't be had here. It carries
' only the members that moreFavs calls, and reads the user's library from a tab-separated file
' named by the environment variable LOGOS4_LIBRARY, one resource a line:
' ResourceId, ResourceType, Title, Rating. With the variable unset the library is empty.

Public Class LogosLauncher
    Public ReadOnly Property Application As LogosApplication
        Get
            Return New LogosApplication()
        End Get
    End Property
End Class

Public Class LogosApplication
    Public ReadOnly Property Library As New LogosLibrary()
End Class

Public Class LogosLibrary
    Private ReadOnly Resources As New List(Of LogosResourceInfo)

    Public Sub New()
        Dim path As String = Environment.GetEnvironmentVariable("LOGOS4_LIBRARY")
        If String.IsNullOrEmpty(path) Then Exit Sub
        For Each line As String In IO.File.ReadAllLines(path)
            Dim fields() As String = line.Split(ControlChars.Tab)
            If fields.Length >= 4 Then
                Resources.Add(New LogosResourceInfo(fields(0), fields(1), fields(2), CInt(fields(3))))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Takes the query form "rating:>=N": the resources rated N or more.
    ''' </summary>
    Public Function GetResourcesMatchingQuery(ByVal query As String) As LogosResourceInfoCollection
        Const prefix As String = "rating:>="
        If Not query.StartsWith(prefix) Then Throw New ArgumentException("Unsupported query: " & query)
        Dim least As Integer = CInt(query.Substring(prefix.Length))
        Return New LogosResourceInfoCollection(Resources.FindAll(Function(r) r.Rating >= least))
    End Function

    Public Function GetResourcesByResourceType(ByVal resourceType As String) As LogosResourceInfoCollection
        Return New LogosResourceInfoCollection(Resources.FindAll(Function(r) r.ResourceType = resourceType))
    End Function
End Class

Public Class LogosResourceInfoCollection
    Inherits ObjectModel.ReadOnlyCollection(Of LogosResourceInfo)

    Public Sub New(ByVal items As IList(Of LogosResourceInfo))
        MyBase.New(items)
    End Sub
End Class

Public Class LogosResourceInfo
    Public ReadOnly Property ResourceId As String
    Public ReadOnly Property ResourceType As String
    Public ReadOnly Property Title As String
    Friend ReadOnly Property Rating As Integer

    Friend Sub New(ByVal resourceId As String, ByVal resourceType As String, ByVal title As String, ByVal rating As Integer)
        Me.ResourceId = resourceId
        Me.ResourceType = resourceType
        Me.Title = title
        Me.Rating = rating
    End Sub
End Class
