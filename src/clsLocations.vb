''' <summary>
''' Contains a list of locations.
''' </summary>
''' <remarks>Through this class you can access the guelph locations (and through the locations, the boreholes)</remarks>
Public Class clsLocations

    ''' <summary>This is the array of locations.  Note that accessing this array directly is not allowed by the class.</summary>
    Private Locations As List(Of clsLocation)
    ''' <summary>The folder containing the location directories</summary>
    Private LocationsDirectory As String

    ''' <summary>Constructor for Locations class.  Just sets directory and then calls LoadLocations</summary>
    Public Sub New(ByVal Directory As String)
        'set the location directory
        Locations = New List(Of clsLocation)
        LocationsDirectory = Directory
        ' The list must exist before this call because LoadLocations appends to it. Directory is
        ' joined to folder names without a separator, so it must end with one.
        LoadLocations()
    End Sub

    ''' <summary>Returns the number of locations</summary>
    Public ReadOnly Property LocationCount() As Integer
        Get
            Return Locations.Count
        End Get
    End Property

    ''' <summary>This class provides read/write access to the Locations array through the Location() property</summary>
    Default Public Property Location(ByVal Idx As Integer) As clsLocation
        Get
            Return Locations(Idx)
        End Get
        Set(ByVal value As clsLocation)
            ' set a location to new value, renaming as necessary.  Don't need to set the directory
            If value.Name <> Locations(Idx).Name Then 'need to rename directory
                Try
                    ' On a failed rename the old list entry is kept, so the list and the disk
                    ' still agree.
                    My.Computer.FileSystem.RenameDirectory(LocationsDirectory & Locations(Idx).Name, value.Name)
                Catch ex As Exception
                    MsgBox("Unable to rename location folder." & vbCrLf & _
                    "Make sure the folder is not open in another application.", MsgBoxStyle.Exclamation, _
                                    "Error Renaming Location")
                    Exit Property
                End Try
            End If
            'now update
            Locations(Idx) = value 'so just update the location in the list
        End Set
    End Property

    ''' <summary>Function to get location based on name.  Returns empty location name "" with location index -1 if not found</summary>
    Public Function GetLocationByName(ByVal Name As String) As clsLocation
        'location name could just be location index or string "#" (e.g., called by textbox entry for custom location name)
        Name = Name.ToUpper.Trim
        For i As Integer = 0 To Locations.Count - 1
            If Locations(i).Name.ToUpper.Trim = Name Then Return Locations(i)
        Next
        ' The empty name takes the constructor's blank branch, so building this not-found result
        ' reads nothing from disk.
        Return New clsLocation("", -1)
    End Function

    ''' <summary>Elements copied from the Locations routine for adding a location</summary>
    Public Sub AddLocation(ByVal NewLoc As clsLocation)
        My.Computer.FileSystem.CreateDirectory(LocationsDirectory & NewLoc.Name)
        ' WriteLocationInfo writes under NewLoc's own LocationDirectory, which is built from
        ' GuelphLocationsPath, not LocationsDirectory. Both must name the same folder for the info
        ' file to land in the one created here.
        NewLoc.WriteLocationInfo()
        Locations.Add(NewLoc)
    End Sub

    '<summary>Removes a location from the list and deletes the location directory</summary>
    ''' <remarks>This is currently not used because we do not allow the deletion of locations</remarks>
    Public Function DeleteLocation(ByVal DeleteName As String) As Boolean
        If My.Computer.FileSystem.DirectoryExists(LocationsDirectory & DeleteName) Then
            My.Computer.FileSystem.DeleteDirectory(LocationsDirectory & DeleteName, _
                                                   FileIO.DeleteDirectoryOption.DeleteAllContents)
            'now make sure it's not on the list
            For i As Integer = 0 To Locations.Count - 1
                If Locations(i).Name.Trim.ToUpper = DeleteName.Trim.ToUpper Then
                    ' Only the first match is removed. Exit For stops the loop from indexing past
                    ' the shortened list.
                    Locations.RemoveAt(i)
                    Exit For
                End If
            Next
            Return True
        Else : Return False
        End If
    End Function
    ''' <summary>Reads the location directories to generate the locations list</summary>
    Public Sub LoadLocations()
        Dim Dirs As System.Collections.ObjectModel.ReadOnlyCollection(Of String) =
                 My.Computer.FileSystem.GetDirectories(LocationsDirectory)
        For i As Integer = 0 To Dirs.Count - 1
            ' Index is the folder's position in the GetDirectories result. Each constructor reads
            ' Location.txt and loads boreholes, so one folder without the file makes loading fail.
            Dim TempLocation As New clsLocation(My.Computer.FileSystem.GetName(Dirs(i)), i)
            Locations.Add(TempLocation)
        Next i
    End Sub


End Class
