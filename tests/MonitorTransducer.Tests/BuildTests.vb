''' <summary>What the build joins: the logging interval, the Guelph locations and sites, the temperature units.</summary>
<Collection("Monitors")>
Public Class BuildTests

    <Fact>
    Public Sub LoggingWaitsForTheIntervalThatFrequencySets()
        ' A random suffix keeps each run from sharing a log file with another.
        Dim trans As New Transducer With {.LogFile = "BuildTest" & Guid.NewGuid().ToString("N").Substring(0, 6),
            .LoggingActive = True, .LoggingManual = True, .Frequency = 5, .FreqUnit = 1}
        ' With Frequency 5 and FreqUnit 1 the test expects a 5-second interval: a reading 3
        ' seconds old is too recent, and one 6 seconds old makes the next one due.
        trans.LastReading = Now.AddSeconds(-3)
        Assert.False(trans.LogReadingIfTimeToLog())
        trans.LastReading = Now.AddSeconds(-6)
        Assert.True(trans.LogReadingIfTimeToLog())
        ' FreqUnit 2 is expected to mean minutes: 6 seconds no longer suffices, and 6 minutes
        ' does.
        trans.FreqUnit = 2
        trans.LastReading = Now.AddSeconds(-6)
        Assert.False(trans.LogReadingIfTimeToLog())
        trans.LastReading = Now.AddMinutes(-6)
        Assert.True(trans.LogReadingIfTimeToLog())
    End Sub

    <Fact>
    Public Sub LocationAndSiteAreReadBack()
        ' A fresh temp folder keeps earlier runs' locations out of the count checked below; it
        ' ends in a backslash because later paths are joined to it by plain concatenation.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "Locations" & Guid.NewGuid().ToString("N")) & "\"
        GlobalVars.GuelphLocationsPath = dir
        Directory.CreateDirectory(dir)
        GlobalVars.Locations = New clsLocations(dir)
        Dim loc As New clsLocation("", -1)
        loc.Index = GlobalVars.Locations.LocationCount
        loc.Name = "NORTH FIELD"
        loc.Description = "By the barn, east"
        GlobalVars.Locations.AddLocation(loc)
        Dim site As New clsBorehole("", -1, GlobalVars.LocationPath(loc.Name))
        site.Index = loc.BoreholeCount
        site.Location = loc
        site.Name = "SITE 1"
        site.Description = "Wet, sandy"
        site.BHRadius = 3
        site.BHTemperature = 12
        site.SoilType = 3
        loc.AddBorehole(site)
        ' The renamed location's site is saved in the renamed folder.
        loc.Name = "SOUTH FIELD"
        loc(0).BHRadius = 4
        loc(0).WriteBoreholeInfo()

        ' A new clsLocations reads the folder again, so these checks see what was written to disk
        ' rather than the objects above.
        Dim reread As New clsLocations(dir)
        Assert.Equal(1, reread.LocationCount)
        Assert.Equal("SOUTH FIELD", reread(0).Name)
        Assert.Equal("By the barn, east", reread(0).Description)
        Assert.Equal("SITE 1", reread(0)(0).Name)
        Assert.Equal("Wet, sandy", reread(0)(0).Description)
        Assert.Equal(4, reread(0)(0).BHRadius)
        Assert.Equal(3, reread(0)(0).SoilType)
        Assert.Equal(12, reread(0)(0).BHTemperature)

        ' A site whose info file is empty reads as defaults and can be saved.
        Directory.CreateDirectory(dir & "SOUTH FIELD\SITE 2")
        File.WriteAllText(dir & "SOUTH FIELD\SITE 2\Borehole.txt", "")
        reread = New clsLocations(dir)
        Dim blank As clsBorehole = reread(0).GetBoreholeByName("SITE 2")
        ' The test expects SoilType 1 when nothing is stored, not the 3 set on SITE 1.
        Assert.Equal(1, blank.SoilType)
        blank.WriteBoreholeInfo()
        ' The last location and site are kept in Settings.txt, commas and all.
        Dim settings As New clsSettings With {.Location = "SOUTH FIELD, EAST", .Site = "SITE 1"}
        settings.SaveSettings()
        Assert.Equal("SOUTH FIELD, EAST", New clsSettings().Location)
    End Sub

    <Fact>
    Public Sub TemperatureUnitsConvertBothWays()
        Dim trans As New Transducer
        ' Unit codes as the test expects them: 1 Celsius, 2 Fahrenheit, 3 Kelvin; 100 goes to 212
        ' and 0 to 273.15, and the last argument asks for 6 decimal places.
        Assert.Equal(212, trans.ConvertFromCelsius(100, 2), 6)
        Assert.Equal(100, trans.ConvertToCelsius(212, 2), 6)
        Assert.Equal(273.15, trans.ConvertFromCelsius(0, 3), 6)
        Assert.Equal(-273.15, trans.ConvertToCelsius(0, 3), 6)
        Assert.Equal(21.5, trans.ConvertToCelsius(21.5, 1), 6)
        ' Each unit name, lowered, must map back to itself, so the lookup is expected to ignore
        ' case.
        For i As Integer = 1 To GlobalVars.NumTempUnits()
            Assert.Equal(GlobalVars.TemperatureUnits(i), GlobalVars.GetTempUnitName(GlobalVars.TemperatureUnits(i).ToLower()))
        Next
        Assert.Equal("Celsius", GlobalVars.GetTempUnitName("degrees"))
        ' The test expects an empty name one past the last unit rather than an exception.
        Assert.Equal("", GlobalVars.TemperatureUnits(GlobalVars.NumTempUnits() + 1))
    End Sub

End Class
