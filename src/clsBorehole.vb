''' <summary>
''' Represents one borehole kept as a folder under its location's directory, holding a Borehole.txt
''' info file and CSV campaign files. The constructor builds the folder path from the name, then
''' reads the info file and scans the folder for campaigns, so that folder must exist whenever a
''' non-blank name is passed. Single and double campaigns sit in separate lists; discard and delete
''' change both the list and the files on disk. Setting Name renames or creates the folder, and
''' WriteBoreholeInfo saves the fields in the layout ReadBoreholeInfo parses.
''' </summary>
Public Class clsBorehole

    Private ParentLocation As clsLocation
    Private BoreholeIdx As Integer
    Private BoreholeName As String
    Private BoreholeDescription As String
    Private BoreholeRadius As Integer
    Private BoreholeWaterTemperature As Integer
    Private BoreholeSoilType As Integer

    Private BoreholeSHCampaigns As List(Of clsCampaignSingle)
    Private BoreholeDHCampaigns As List(Of clsCampaignDouble)

    Private LocationDirectory As String
    Public BoreholeDirectory As String

    Public Sub New(ByVal Name As String, ByVal Idx As Integer, ByVal LocDirectory As String)

        BoreholeIdx = Idx
        BoreholeSHCampaigns = New List(Of clsCampaignSingle)
        BoreholeDHCampaigns = New List(Of clsCampaignDouble)

        BoreholeName = Name
        LocationDirectory = LocDirectory

        ' A blank name leaves BoreholeDirectory unset and loads nothing, so the Name setter later
        ' treats the borehole as new. LocDirectory must already end with a backslash because the
        ' name is appended directly.
        If Name.Trim.Length < 1 Then Exit Sub
        BoreholeDirectory = LocDirectory & Name & "\"

        ReadBoreholeInfo()

        LoadCampaigns()

    End Sub

    Public Property Location() As clsLocation
        Get
            Return ParentLocation
        End Get
        Set(ByVal value As clsLocation)
            ParentLocation = value
        End Set
    End Property

    Public ReadOnly Property SHCampaignCount() As Integer
        Get
            Return BoreholeSHCampaigns.Count
        End Get
    End Property

    Public ReadOnly Property DHCampaignCount() As Integer
        Get
            Return BoreholeDHCampaigns.Count
        End Get
    End Property

    Public Property Index() As Integer
        Get
            Return BoreholeIdx
        End Get
        Set(ByVal value As Integer)
            BoreholeIdx = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return BoreholeName
        End Get
        Set(ByVal value As String)
            If value = BoreholeName Then Exit Property
            'Rename directory if Borehole already has a name and is not new
            If BoreholeName.Trim = "" Then
                'This is a new borehole, we do not need to change any directory details
                SetName(value)
                ' BoreholeDirectory was just rebuilt by SetName, so the new folder takes the new
                ' name.
                My.Computer.FileSystem.CreateDirectory(BoreholeDirectory)
            Else
                'This is an existing borehole so we want to rename
                Try
                    ' RenameDirectory takes only the new folder name, not a path. If it throws,
                    ' the name and directory stay as they were.
                    My.Computer.FileSystem.RenameDirectory(LocationDirectory & BoreholeName, value)
                Catch Exc As Exception
                    MsgBox("Unable to rename borehole folder." & vbCrLf & _
                        "Make sure the folder is not open in another application.", _
                        MsgBoxStyle.Exclamation, _
                        "Error Renaming Borehole")
                    Exit Property
                End Try
                SetName(value)
            End If
        End Set
    End Property

    Private Sub SetName(ByVal SName As String)
        BoreholeName = SName
        ' The trailing backslash lets callers append file names such as Borehole.txt straight onto
        ' the path.
        BoreholeDirectory = LocationDirectory & BoreholeName & "\"
    End Sub

    Public Property Description() As String
        Get
            Return BoreholeDescription
        End Get
        Set(ByVal value As String)
            BoreholeDescription = value
        End Set
    End Property

    Public Property BHRadius() As Integer
        Get
            Return BoreholeRadius
        End Get
        Set(ByVal value As Integer)
            BoreholeRadius = value
        End Set
    End Property

    Public Property BHTemperature() As Integer
        Get
            Return BoreholeWaterTemperature
        End Get
        Set(ByVal value As Integer)
            BoreholeWaterTemperature = value
        End Set
    End Property

    Public Property SoilType() As Integer
        Get
            Return BoreholeSoilType
        End Get
        Set(ByVal value As Integer)
            ' Values outside 1 to 4 are ignored and the previous soil type is kept. This is the
            ' same range ReadBoreholeInfo enforces.
            If value > 0 And value < 5 Then
                BoreholeSoilType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' As the default property, borehole(i) returns single campaign i.
    ''' </summary>
    Default Public ReadOnly Property CampaignSingle(ByVal idx As Integer) As clsCampaignSingle
        Get
            Return BoreholeSHCampaigns(idx)
        End Get
    End Property

    Public ReadOnly Property CampaignDouble(ByVal idx As Integer) As clsCampaignDouble
        Get
            Return BoreholeDHCampaigns(idx)
        End Get
    End Property

    Public Function AddCampaignSingle(ByVal NewReading As clsCampaignSingle) As Integer
        BoreholeSHCampaigns.Add(NewReading)
        ' Returns the new entry's position. For example, with two campaigns already present it
        ' returns 2.
        Return BoreholeSHCampaigns.Count - 1
    End Function

    Public Sub AddCampaignDouble(ByVal NewReading As clsCampaignDouble)
        BoreholeDHCampaigns.Add(NewReading)
    End Sub

    ''' <summary>
    ''' The file is moved into a Discarded subfolder, not deleted. ReadFileName is joined to
    ''' BoreholeDirectory, so it is a bare file name. If the file is absent, the list entry stays
    ''' and the result is False.
    ''' </summary>
    Public Function DiscardCampaignSingle(ByVal Idx As Integer) As Boolean

        If Idx >= 0 And Idx < BoreholeSHCampaigns.Count Then
            Dim sFile As String = BoreholeSHCampaigns(Idx).ReadFileName
            If My.Computer.FileSystem.FileExists(BoreholeDirectory & sFile) Then
                If My.Computer.FileSystem.DirectoryExists(BoreholeDirectory & "Discarded") = False Then
                    My.Computer.FileSystem.CreateDirectory(BoreholeDirectory & "Discarded")
                End If
                My.Computer.FileSystem.MoveFile(BoreholeDirectory & sFile, BoreholeDirectory & "Discarded\" & sFile)
                BoreholeSHCampaigns.RemoveAt(Idx)
                Return True
            End If
        End If
        Return False
    End Function


    ''' <summary>
    ''' The file is removed permanently using the full path in PathFileName. If DeleteFile throws,
    ''' RemoveAt is not reached and the list is unchanged.
    ''' </summary>
    Public Function DeleteCampaignDouble(ByVal Idx As Integer) As Boolean

        If Idx >= 0 And Idx < BoreholeDHCampaigns.Count Then
            Dim sFile As String = BoreholeDHCampaigns.Item(Idx).PathFileName
            My.Computer.FileSystem.DeleteFile(sFile)
            BoreholeDHCampaigns.RemoveAt(Idx)
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Found campaigns are appended to whatever the lists already hold.
    ''' </summary>
    Public Sub LoadCampaigns()
        Dim sFileList As System.Collections.ObjectModel.ReadOnlyCollection(Of String) = _
            My.Computer.FileSystem.GetFiles(BoreholeDirectory)

        Dim idx As Integer
        Dim FileName As String
        Dim CampH As clsCampaignSingle
        Dim CampD As clsCampaignDouble

        For idx = 0 To sFileList.Count - 1
            FileName = My.Computer.FileSystem.GetName(sFileList(idx))
            ' The match is case-insensitive. For example, "Single_01.csv" goes to the single list
            ' and "DOUBLE2.CSV" to the double list, while other CSV files are skipped. Single
            ' campaigns receive only the file name; double campaigns receive the full path.
            If Right(FileName, 3).ToUpper = "CSV" Then

                If Left(FileName, 6).ToUpper = "SINGLE" Then
                    CampH = New clsCampaignSingle(BoreholeDirectory)
                    CampH.LoadFromFile(FileName)
                    BoreholeSHCampaigns.Add(CampH)
                ElseIf Left(FileName, 6).ToUpper = "DOUBLE" Then
                    CampD = New clsCampaignDouble(BoreholeDirectory)
                    CampD.LoadCampaignFile(BoreholeDirectory & FileName)
                    BoreholeDHCampaigns.Add(CampD)

                End If
            End If
        Next

    End Sub

    Private Sub ReadBoreholeInfo()

        Dim ReadText As String
        Dim Parts() As String

        Try
            ' A missing or unreadable file throws, and the empty Catch drops through to the
            ' defaults below.
            ReadText = My.Computer.FileSystem.ReadAllText(BoreholeDirectory & "Borehole.txt")
            Parts = ReadText.Split(",")
            ' With three fields, the temperature keeps its current value. For example,
            ' "5,2,Clay`wet,12" gives radius 5, soil type 2, description "Clay,wet" and
            ' temperature 12. Val reads the leading number of each field.
            If Parts.Count = 3 Or Parts.Count = 4 Then
                BoreholeRadius = Val(Parts(0))
                BoreholeSoilType = Val(Parts(1))
                If BoreholeSoilType < 1 Or BoreholeSoilType > 4 Then BoreholeSoilType = 1
                BoreholeDescription = Parts(2).Replace("`", ",")
                If Parts.Count = 4 Then
                    BoreholeWaterTemperature = Val(Parts(3))
                End If
                Exit Sub
            End If
        Catch exc As Exception
        End Try
        'A missing or malformed file gets default values
        BoreholeRadius = 0
        ' The water temperature is not reset on this path.
        BoreholeSoilType = 1
        BoreholeDescription = ""

    End Sub

    Public Sub WriteBoreholeInfo()

        Dim WriteText As String

        ' Commas in the description become backquotes so that splitting on commas yields exactly
        ' four fields. A backquote typed into a description therefore reads back as a comma.
        WriteText = BoreholeRadius & _
            "," & BoreholeSoilType & _
            "," & BoreholeDescription.Replace(",", "`") & _
            "," & BoreholeWaterTemperature

        ' Passing False overwrites any existing Borehole.txt instead of appending to it.
        My.Computer.FileSystem.WriteAllText(BoreholeDirectory & "Borehole.txt", WriteText, False)

    End Sub

End Class
