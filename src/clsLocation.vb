Imports Microsoft.VisualBasic.FileIO.FileSystem

''' <summary>
''' This class describes the Location object.  This should be somewhat nested: Locations can contain multiple boreholes
''' </summary>
''' <remarks>From this we can get the boreholes, and from the boreholes the sites, and from the sites the readings.</remarks>
Public Class clsLocation
    ''' <summary>This is an index used to identify the Location, assigned when reading all locations at startup</summary>
    Private LocationIdx As Integer
    ''' <summary>This is returned via the public Name property</summary>
    Private LocationName As String
    ''' <summary>This is returned via the public Description property</summary>
    Private LocationDescription As String
    ''' <summary>This list is the internal group of boreholes by index.  It is returned via the property Borehole(index)</summary>
    Private LocationBoreholes As List(Of clsBorehole)
    ''' <summary>Holds the location directory, initialized in SetName</summary>
    Public LocationDirectory As String

    ''' <summary>Constructor, just assigns the name and index, and builds the location directory</summary>
    Public Sub New(ByVal LocName As String, ByVal LocIdx As Integer)
        'set the Location index
        LocationIdx = LocIdx
        'and make the Boreholes list
        LocationBoreholes = New List(Of clsBorehole)

        'if the name is null, set the name null
        If LocName = "" Then
            ' An empty name, or Nothing, since VB compares that equal to "", makes a blank
            ' location. LocationDirectory and LocationDescription stay Nothing and nothing is read
            ' from disk. GetLocationByName returns one of these, with index -1, when it finds no
            ' match.
            LocationName = ""
            Exit Sub 'and give up
        End If

        'set the name and directory
        SetName(LocName)
        'once we've set the name, we can read the location information
        ReadLocationInfo()
        'and load the Boreholes
        LoadBoreholes()
    End Sub

    ''' <summary>Returns the number of Boreholes attached to this Location</summary>
    Public ReadOnly Property BoreholeCount() As Integer
        Get
            Return LocationBoreholes.Count
        End Get
    End Property

    ''' <summary>Accessor for the location index</summary>
    Public Property Index() As Integer
        Get
            Return LocationIdx    'have to "get" the location's index
        End Get
        Set(ByVal value As Integer)
            LocationIdx = value   'and we can "set" the location's index
        End Set
    End Property
    ''' <summary>Accessor for the LocationName string</summary>
    Public Property Name() As String
        Get
            Return LocationName   'have to return the name of the Guelph location
        End Get
        Set(ByVal value As String)
            'first check if the name is the same
            If value = LocationName Then  'don't change anything
                ' Leaving early avoids asking the file system to rename a folder to its own name.
                Exit Property
            End If
            'if not, we need to see if there's any other location with the same name
            If LocationName.Trim = "" Then
                'no name yet, so this is the first one
                SetName(value)     'just set the location name and set up the directory
                ' A blank location has no folder yet, so the first name creates one. SetName must
                ' run first because it builds LocationDirectory from the name.
                My.Computer.FileSystem.CreateDirectory(LocationDirectory)
            Else
                'try to rename directory
                Try
                    ' RenameDirectory takes only the new folder name, not a path. On failure the
                    ' old name and directory are kept, so the object still matches the folder on
                    ' disk.
                    My.Computer.FileSystem.RenameDirectory(LocationDirectory, value)
                Catch ex As Exception
                    MsgBox("Unable to rename location folder." & vbCrLf & _
                    "Make sure the folder is not open in another application.", MsgBoxStyle.Exclamation, _
                                    "Error Renaming Location")
                    Exit Property
                End Try
                ' The directory is rebuilt only after the rename succeeds.
                SetName(value)
                ' The sites are read again from the renamed folder, so their folders follow it.
                LocationBoreholes.Clear()
                LoadBoreholes()
            End If
        End Set
    End Property
    ''' <summary>Accessor for the LocationDescription string</summary>
    ''' <remarks>The location description is a string entirely in our control, so no error checking should be needed until we start using
    '''such a string (e.g., for address).  However, that char "`" is used as a delimiter in the location info file, so we cannot allow it
    '''to be used in the data as it would mess up the info file.</remarks>
    Public Property Description() As String
        Get
            Return LocationDescription
        End Get
        Set(ByVal value As String)
            LocationDescription = value
        End Set
    End Property

    ''' <summary>Returns a borehole</summary>
    Default Public Property Borehole(ByVal idx As Integer) As clsBorehole
        Get
            Return LocationBoreholes(idx) 'have to pass back a Borehole
        End Get
        Set(ByVal value As clsBorehole)
            ' set a borehole to new value, renaming as necessary
            If value.Name <> LocationBoreholes(idx).Name Then 'need to rename directory
                ' The info is written and the list entry replaced only after a successful rename.
                ' If the rename fails, both are left as they were.
                Try
                    My.Computer.FileSystem.RenameDirectory(LocationDirectory & LocationBoreholes(idx).Name, value.Name)
                Catch ex As Exception
                    MsgBox("Unable to rename borehole folder." & vbCrLf & _
                    "Make sure the folder is not open in another application.", MsgBoxStyle.Exclamation, _
                                    "Error Renaming Borehole")
                    Exit Property
                End Try
            End If
            'now write info and update 
            value.WriteBoreholeInfo()
            LocationBoreholes(idx) = value 'so just update the borehole attached to this Location
        End Set
    End Property

    ''' <summary>A private function that sets the name of the Location and also sets the Location directory in the guelph directory</summary>
    Private Sub SetName(ByVal LocName As String)
        LocationName = LocName
        ' The directory always ends in a backslash so names can be appended directly. For example,
        ' "North" gives GuelphLocationsPath & "North\". GuelphLocationsPath is joined without
        ' adding a separator.
        LocationDirectory = GlobalVars.GuelphLocationsPath & LocationName & "\"
    End Sub

    ''' <summary>Function to get borehole based on borehole name.  Returns empty borehole name "" with borehole index -1 if not found</summary>
    Public Function GetBoreholeByName(ByVal Name As String) As clsBorehole
        'Borehole name could just be borehole index or string "#" (e.g., called by textbox entry for custom borehole name)
        Name = Name.ToUpper.Trim
        For i As Integer = 0 To LocationBoreholes.Count - 1
            ' The match ignores case and surrounding spaces, and the first duplicate wins. Name
            ' must not be Nothing, or ToUpper throws.
            If LocationBoreholes(i).Name.ToUpper.Trim = Name Then Return LocationBoreholes(i)
        Next
        ' The not-found result is a new object each call and is never added to the list.
        Return New clsBorehole("", -1, "")
    End Function

    ''' <summary>Elements copied from the Locations routine for adding a location</summary>
    Public Sub AddBorehole(ByVal borehole As clsBorehole)

        ' Add borehole directory 
        My.Computer.FileSystem.CreateDirectory(LocationDirectory & borehole.Name)

        ' add borehole data to borehole list
        borehole.Location = Me
        borehole.BoreholeDirectory = LocationDirectory & borehole.Name & "\"
        ' The folder created above exists before the info is written. The borehole joins the list
        ' only after that write returns, so an exception there leaves the list unchanged.
        borehole.WriteBoreholeInfo()

        ' add to list
        LocationBoreholes.Add(borehole)
    End Sub

    '<summary>Removes a borehole from the list and deletes the borehole directory</summary>
    ''' <remarks>This is currently not used because we do not allow the deletion of boreholes</remarks>
    Public Function DeleteBorehole(ByVal DeleteName As String) As Boolean
        'make sure we have directory at least
        LocationDirectory = GlobalVars.LocationPath(LocationName) 'change GuelphLocationsPath to location directory

        If My.Computer.FileSystem.DirectoryExists(LocationDirectory & DeleteName) Then
            My.Computer.FileSystem.DeleteDirectory( _
              LocationDirectory & DeleteName, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
            'now make sure it's not on the list
            For i As Integer = 0 To LocationBoreholes.Count - 1
                If LocationBoreholes(i).Name.Trim.ToUpper = DeleteName.Trim.ToUpper Then
                    ' Only the first matching name is removed. Exit For is required because the
                    ' loop bound was fixed before RemoveAt shrank the list.
                    LocationBoreholes.RemoveAt(i)
                    Exit For
                End If
            Next
            Return True
        Else : Return False
        End If

    End Function

    ''' <summary>Assigns the Location's description from the location info file.</summary>
    Public Sub ReadLocationInfo()
        'Read all text in the location information file
        LocationDescription = My.Computer.FileSystem.ReadAllText(LocationDirectory & "Location.txt")
        ' ReadAllText throws if Location.txt is missing, so a location folder without it makes the
        ' constructor fail.
        LocationDescription = LocationDescription.Replace("`", ",") 'so data can have commas but not back quotes.
    End Sub
    ''' <summary>Writes the location information to the location's info file</summary>
    Public Sub WriteLocationInfo()
        ' This reverses ReadLocationInfo, so "Pump, north" is saved as "Pump` north". The
        ' description must have been set, because Replace on Nothing throws.
        Dim TempDescription As String = LocationDescription.Replace(",", "`") 'this way we can have commas in the data
        My.Computer.FileSystem.WriteAllText(LocationDirectory & "Location.txt", TempDescription, False)
    End Sub

    ''' <summary>Loads the boreholes for the location</summary>
    Public Sub LoadBoreholes()
        ' Every sub-folder becomes a borehole, numbered by its position in the GetDirectories
        ' result. The list is not cleared first, so a second call adds each borehole again.
        Dim Dirs As System.Collections.ObjectModel.ReadOnlyCollection(Of String) =
                 My.Computer.FileSystem.GetDirectories(LocationDirectory)
        For i As Integer = 0 To Dirs.Count - 1
            'Create a new borehole
            Dim TempBorehole As New clsBorehole(My.Computer.FileSystem.GetName(Dirs(i)), i, LocationDirectory)
            'and add to the list
            LocationBoreholes.Add(TempBorehole)
        Next i
    End Sub

End Class
