' Polls MCP2210 devices in an endless loop, keeps one Transducer record per connected device, and
' reads pressure and temperature conversions from each over SPI. MainLoop rebuilds all handles and
' the transdcrs slots whenever the device count changes or a transfer fails, carrying known
' transducers over by serial number. It then loads each unloaded transducer from the chip's EEPROM
' and writes back any that were edited. All per-device work goes through the shared
' currentTransducer field, so SetCurrentTransducer must succeed for an index before ReadEProm,
' WriteEProm or SendReceive use it. EpromBuffer is a working image of the stored bytes that the
' string, date and double helpers read and fill.
Imports mcp2210_dll_m
Imports MonitorTransducer.GlobalVars

Public Class DeviceCommunication

    Private timerCount As Integer = 4
    Private gpioPinDes(8) As Byte
    ''' <summary>
    ''' Three-byte SPI frame matching txSize: byte 0 is the control byte chosen per read in
    ''' ProcessCurrentTransducer, and bytes 1 and 2 are sent as zero. ucToReceive gets the three
    ''' bytes clocked back and is altered in place by SendReceive.
    ''' </summary>
    Private ucToSend(2) As Byte
    Private ucToReceive(2) As Byte
    ''' <summary>
    ''' Record selected by SetCurrentTransducer. ReadEProm, WriteEProm, ProcessCurrentTransducer and
    ''' SendReceive all work through it, so it must belong to the index they are given.
    ''' </summary>
    Private currentTransducer As Transducer

    ''' <summary>
    ''' Devices found on the last poll, capped at MaxPanels; it is also the bound for every
    ''' per-device loop.
    ''' </summary>
    Private deviceCount As Integer
    Private numberConnectionFails As Integer
    Const VID As Integer = 1240
    Const PID As Integer = 222

    ''' <summary>
    ''' Integer image of EEPROM addresses 1 through 255; element 0 is never read or written. It is
    ''' shared by all devices, so it only describes the device most recently loaded or written.
    ''' </summary>
    Private EpromBuffer(255) As Integer
    Private isReset As Boolean = False

    ''' <summary>
    ''' Handle for the i-th device opened by index; CloseAll closes and clears every entry.
    ''' </summary>
    Private mcpHandle(MaxPanels - 1) As IntPtr

    Private sysPath As Text.StringBuilder

    ''' <summary>
    ''' SPI settings passed to M_Mcp2210_SetSpiConfig when each device is opened; speed and txSize
    ''' are also given to every transfer.
    ''' </summary>
    Private speed As Int64 = 1000000
    Private txSize As Integer = 3
    Private idleCS As UInt32 = 65535
    Private activeCS As UInt32 = 65533
    Private delay As UInt32 = 0
    ''' <summary>
    ''' Together these trigger a rebuild in MainLoop: either a count different from the previous
    ''' pass, or needInitialization, which is set at start-up and by a failed transfer.
    ''' </summary>
    Private prevDevCount As Integer = 0
    Private needInitialization As Boolean = True
    ''' <summary>
    ''' Last conversion result assembled by SendReceive, read right after it returns True.
    ''' </summary>
    Private AdcData As Integer


    ''' <summary>
    ''' Runs forever on the calling thread. Each pass rebuilds device slots if needed, syncs EEPROM
    ''' data, then takes readings. transdcrs must hold at least 2 * MaxPanels + 1 entries, since
    ''' slots MaxPanels + 1 through 2 * MaxPanels serve as a holding area during a rebuild.
    ''' </summary>
    Public Sub MainLoop()

        ucToSend(1) = 0 'masks don't filter channel, but filter first bits for A/D
        ucToSend(2) = 0
        For i = 1 To 8
            gpioPinDes(i) = 1
        Next
        While (True)
            deviceCount = MCP2210.M_Mcp2210_GetConnectedDevCount(VID, PID)
            ' Devices beyond MaxPanels are ignored because mcpHandle and the live transdcrs slots
            ' hold only MaxPanels entries.
            If (deviceCount > MaxPanels) Then
                deviceCount = MaxPanels
            End If
            ' Any change in count, or a transfer that lost its device, closes every handle and
            ' reopens all devices by index, so transdcrs(i) and mcpHandle(i) describe the same
            ' device after a rebuild.
            If deviceCount <> prevDevCount Or needInitialization Then 'if devices were added or subtracted
                needInitialization = False
                CloseAll()
                ' Park the previous records in the holding area: with MaxPanels of 4, slot 0 goes
                ' to 5 and slot 3 goes to 8, while slot 4 is left untouched.
                For i = 0 To MaxPanels - 1
                    transdcrs(i + MaxPanels + 1) = transdcrs(i)
                Next
                ' collect current transducers to use & identify new ones
                For i = 0 To deviceCount - 1
                    ' The handle is stored in mcpHandle before configuration, so a later CloseAll
                    ' releases it even if the setup calls below fail.
                    mcpHandle(i) = MCP2210.M_Mcp2210_OpenByIndex(VID, PID, i, sysPath)

                    Dim ret As Integer = MCP2210.M_Mcp2210_SetSpiConfig(mcpHandle(i), 0, speed, idleCS, activeCS, delay, delay, delay, txSize, 0)
                    Dim sb As New Text.StringBuilder()
                    Dim strSerialNumber As String
                    Dim isAlreadyKnown As Boolean = False
                    ret = MCP2210.M_Mcp2210_GetSerialNumber(mcpHandle(i), sb)
                    ' A result of -30 from the serial query sends the slot to the Else branch,
                    ' where it gets a fresh record with status -9 and its FileHandle is left
                    ' unset.
                    If ret <> -30 Then
                        strSerialNumber = sb.ToString().Trim
                        ' A match by serial is moved back into slot i with status 1, and its
                        ' holding slot is replaced by an empty Transducer so a second device
                        ' cannot claim the same record. Its isLoaded flag is kept, so its EEPROM
                        ' is not read again.
                        For j = MaxPanels + 1 To MaxPanels * 2
                            If transdcrs(j).MfgSerialNum = strSerialNumber Then
                                transdcrs(i) = transdcrs(j)
                                transdcrs(i).status = 1
                                transdcrs(j) = New Transducer
                                isAlreadyKnown = True
                                Exit For
                            End If
                        Next j
                        ' For an unknown serial, the new record has isLoaded False, so the loop
                        ' below calls ReadEProm for it on this same pass.
                        If Not isAlreadyKnown Then
                            transdcrs(i) = New Transducer
                            transdcrs(i).status = 9
                            transdcrs(i).isLoaded = False
                        End If
                        ' FileHandle is what SetCurrentTransducer matches on, tying this record to
                        ' mcpHandle(i).
                        transdcrs(i).FileHandle = mcpHandle(i)
                    Else
                        transdcrs(i) = New Transducer
                        transdcrs(i).status = -9
                        transdcrs(i).SerialNum = "Unkown"
                    End If
                Next i

                ' Publish the new count and set ReadingStatus for the rest of the program.
                GlobalVars.deviceCount = Me.deviceCount
                ReadingStatus = 1
            End If 'if devices were added or subtracted
            ' A record is read from EEPROM once after it is found and is written back whenever
            ' IsChanged is True. A completed ReadEProm clears IsChanged, so freshly loaded values
            ' are not written on the same pass.
            For i = 0 To deviceCount - 1
                If SetCurrentTransducer(i) Then
                    If Not currentTransducer.isLoaded Then
                        ReadEProm(i)
                    End If
                    If currentTransducer.IsChanged Then
                        Call WriteEProm(i)
                    End If
                Else
                    'no transducer in this slot
                End If
            Next
            ' Each cycle makes TimingLoopCount passes over all devices, two pressure passes and then,
            ' at a count of 4, two temperature passes, and sleeps TimingLoopDelay after each pass.
            For readMode As Integer = 1 To TimingLoopCount
                For i = 0 To deviceCount - 1
                    Call ProcessCurrentTransducer(i, readMode)
                Next
                Threading.Thread.Sleep(TimingLoopDelay)
            Next

            ' Remember this count, so the next poll rebuilds only when the count differs.
            prevDevCount = deviceCount
        End While
    End Sub

    ''' <summary>
    ''' Finds the record whose FileHandle equals mcpHandle(indx) and makes it currentTransducer,
    ''' returning False if none matches. Lookup is by handle rather than by slot, so a record moved
    ''' during a rebuild is still found once its FileHandle is set.
    ''' </summary>
    Private Function SetCurrentTransducer(ByVal indx) As Boolean
        SetCurrentTransducer = False
        For i = 0 To deviceCount
            If transdcrs(i).FileHandle = mcpHandle(indx) Then
                currentTransducer = transdcrs(i)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Closes every slot up to MaxPanels, opened or not, and resets each one to Nothing. MainLoop
    ''' and SendReceive call it before all devices are reopened.
    ''' </summary>
    Private Sub CloseAll()

        For i = 0 To MaxPanels - 1
            MCP2210.M_Mcp2210_Close(mcpHandle(i))
            mcpHandle(i) = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Makes one SPI read for device indx. readMode 1 and 2 use a pressure control byte derived
    ''' from Gain, and 3 and 4 use a fixed temperature byte. Only modes 2 and 4 store AdcData, so
    ''' each stored value comes from the second of two back-to-back transfers with the same control
    ''' byte; modes above 4 transfer without storing.
    ''' </summary>
    Private Sub ProcessCurrentTransducer(ByVal indx As Integer, ByVal readMode As Integer)

        If SetCurrentTransducer(indx) Then
                'Read ADC value at this analog pin
            If readMode < 3 Then    'pressure
                ' Gains other than those listed fall to 192. ReadEProm accepts any gain from 1 to
                ' 128, so a stored gain of 2 or 32 is sent as 192.
                Select Case currentTransducer.Gain
                    Case 1
                        ucToSend(0) = 128
                    Case 4
                        ucToSend(0) = 144
                    Case 8
                        ucToSend(0) = 160
                    Case 16
                        ucToSend(0) = 176
                    Case 64
                        ucToSend(0) = 208
                    Case 128
                        ucToSend(0) = 224
                    Case Else
                        ucToSend(0) = 192
                End Select
                ' &H1F keeps five bits of the first returned byte for pressure, giving a range of
                ' 0 to 131071.
                If SendReceive(indx, &H1F) Then
                    If readMode = 2 Then
                        currentTransducer.Pressure = AdcData
                    End If
                End If

            Else        'temperature
                ucToSend(0) = 136
                ' &HF keeps four bits for temperature, so the result spans 0 to 65535.
                If SendReceive(indx, &HF) Then
                    If readMode = 4 Then
                        currentTransducer.Temperature = AdcData
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets status 0 on all live slots and zeroes both device counts, so per-device loops find no
    ''' devices until deviceCount is next assigned.
    ''' </summary>
    Private Sub SetToNoConnection()     'device access was lost - reset everything
        For i = 0 To MaxPanels - 1
            transdcrs(i).status = 0
        Next i
        deviceCount = 0
        GlobalVars.deviceCount = 0
        timerCount = 5
    End Sub

    ''' <summary>
    ''' Sends ucToSend to device indx, then rebuilds AdcData from the three returned bytes. The top
    ''' nibble of byte 2 gives the low four bits, byte 1 gives the next eight, and byte 0 masked by
    ''' byte0Filter gives the top bits. currentTransducer must already belong to indx.
    ''' </summary>
    Private Function SendReceive(ByVal indx As Integer, ByVal byte0Filter As Integer)
        Dim ret As Integer
        ret = MCP2210.M_Mcp2210_xferSpiData(mcpHandle(indx), ucToSend, ucToReceive, speed, txSize, 2)
        ' Every handle is closed, not just this one, and no reading is stored. The next pass of
        ' MainLoop reopens them all.
        If ret = -30 Then
            CloseAll()
            needInitialization = True
            Return False
        End If

        ' Raw bytes and bit strings of pressure reads on panel 0 are saved before the masking
        ' below alters ucToReceive.
        If indx = 0 And byte0Filter = &H1F Then
            currentTransducer.TransPressureBytes = String.Join(" ", Array.ConvertAll(ucToReceive, Function(b) b.ToString()))
            currentTransducer.TransPressureBits = String.Join(" ", Array.ConvertAll(ucToReceive, Function(b) Convert.ToString(b, 2).PadLeft(8, "0"c)))
        End If

        ' Worked case: bytes &H25, &H3C, &HA7 with filter &H1F give &HA7 \ 16 = 10 and &H25 And
        ' &H1F = 5, so AdcData = 10 + 60 * 16 + 5 * 4096 = 21450.
        ucToReceive(2) = ucToReceive(2) \ 16
        ucToReceive(0) = ucToReceive(0) And byte0Filter
        AdcData = ucToReceive(2) + ucToReceive(1) * 16 + ucToReceive(0) * 256 * 16
        Return True
    End Function

    ''' <summary>
    ''' EEPROM layout used by ReadEProm and WriteEProm: 1-20 Name, 21-30 SerialNum, 31 Model plus
    ''' 100 when CalibrationMethod is not 1, 32 Priority, 33 logging flags, 34-65 four doubles,
    ''' 66-83 three six-byte dates, 84-87 units and frequency, 88 marker 111, 89-96 LogFile, 97-99
    ''' head mode and steady-state values, 100-131 four geometry doubles, 132-195 calibration and
    ''' analog doubles, 196 Gain, 197-204 air tube, 205-244 analog points, 245-252 falling-head
    ''' factor, 253 PR16Temperature.
    ''' </summary>
    Private Sub Comment_MapOf_EEprom()
    End Sub
    ''' <summary>
    ''' Returns defaultValue when value lies outside the inclusive range, and ValidateInteger below
    ''' does the same for integers. So a Frequency byte of 0 becomes 1, and a Gain byte of 200
    ''' becomes 32.
    ''' </summary>
    Private Function ValidateDouble(ByVal value As Double, ByVal minValue As Double, ByVal maxValue As Double, ByVal defaultValue As Double) As Double
        If value < minValue Or value > maxValue Then
            value = defaultValue
        End If
        Return value
    End Function
    Private Function ValidateInteger(ByVal value As Integer, ByVal minValue As Integer, ByVal maxValue As Integer, ByVal defaultValue As Integer) As Integer
        If value < minValue Or value > maxValue Then
            value = defaultValue
        End If
        Return value
    End Function

    ''' <summary>
    ''' Loads one device into currentTransducer: first the serial, manufacturer and product strings,
    ''' then all 255 EEPROM bytes one at a time, then the fields decoded from EpromBuffer. A library
    ''' result of &amp;HFFFFFFE2, the Integer -30, ends the sub early with isLoaded still False, so
    ''' MainLoop tries again on its next pass.
    ''' </summary>
    Private Sub ReadEProm(ByVal indx)
        Dim Reservoir(), SampleDiameter(), SampleLength(), HeadHeight(), AirLineDiameter(), FlowRateCF() As Byte
        Dim readBuffer As Byte, val As Integer, errVal As Integer
        Dim strVal As New Text.StringBuilder
        ' strVal is reused for all three strings; each result is copied out with ToString before
        ' the next call.
        errVal = MCP2210.M_Mcp2210_GetSerialNumber(mcpHandle(indx), strVal)
        If errVal = &HFFFFFFE2 Then
            Exit Sub
        End If
        currentTransducer.MfgSerialNum = strVal.ToString
        errVal = MCP2210.M_Mcp2210_GetManufacturerString(mcpHandle(indx), strVal)
        If errVal = &HFFFFFFE2 Then
            Exit Sub
        End If
        currentTransducer.Mfg = strVal.ToString
        errVal = MCP2210.M_Mcp2210_GetProductString(mcpHandle(indx), strVal)
        If errVal = &HFFFFFFE2 Then
            Exit Sub
        End If
        currentTransducer.MfgModel = strVal.ToString

        ' Each byte is also cached in currentTransducer.EpromBuffer, which WriteEProm later
        ' compares against to decide which addresses to write.
        For i = 1 To 255
            errVal = MCP2210.M_Mcp2210_ReadEEProm(mcpHandle(indx), i, readBuffer)
            If errVal = &HFFFFFFE2 Then
                Exit Sub
            End If
            EpromBuffer(i) = readBuffer
            currentTransducer.EpromBuffer(i) = EpromBuffer(i)
        Next i
        currentTransducer.Name = ReadEEPromString(1, 20)
        currentTransducer.SerialNum = ReadEEPromString(21, 10)
        currentTransducer.Model = EpromBuffer(31)
        ' Model bytes above 99 carry an added 100: 105 becomes Model 5 with CalibrationMethod 2.
        ' Below 100, CalibrationMethod is left as it was.
        If currentTransducer.Model > 99 Then
            currentTransducer.CalibrationMethod = 2
            currentTransducer.Model = currentTransducer.Model - 100
        End If
        currentTransducer.Priority = EpromBuffer(32)
        ' Byte 33 packs two flags: 0 gives inactive and manual, 1 inactive and not manual, 2
        ' active and manual, 3 active and not manual. WriteEProm builds the same code as 2 for
        ' active plus 1 for not manual.
        val = EpromBuffer(33)
        currentTransducer.LoggingActive = val = 2 Or val = 3
        currentTransducer.LoggingManual = Not val = 1 And Not val = 3
        currentTransducer.StartDate = ReadEEDateTime(66)
        currentTransducer.EndDate = ReadEEDateTime(72)
        currentTransducer.LastReading = ReadEEDateTime(78)
        currentTransducer.LogPUnit = EpromBuffer(84)
        currentTransducer.LogTUnit = EpromBuffer(85)
        currentTransducer.Frequency = ValidateInteger(EpromBuffer(86), 1, 99, 1)
        currentTransducer.FreqUnit = ValidateInteger(EpromBuffer(87), 1, 4, 1)
        currentTransducer.Gain = ValidateInteger(EpromBuffer(196), 1, 128, 32)
        currentTransducer.LogFile = ReadEEPromString(89, 8)
        currentTransducer.SteadyStatePercent = EpromBuffer(98)
        currentTransducer.SteadyStateConsecutive = EpromBuffer(99)

        'Read and map constant head
        ReDim Reservoir(8), SampleDiameter(8), SampleLength(8), HeadHeight(8), AirLineDiameter(8), FlowRateCF(8)
        ' Each double is eight consecutive bytes, converted by BitConverter in the machine's byte
        ' order, the same order WriteEProm stores them in.
        For i = 0 To 7
            Reservoir(i) = EpromBuffer(100 + i)
            SampleDiameter(i) = EpromBuffer(108 + i)
            SampleLength(i) = EpromBuffer(116 + i)
            HeadHeight(i) = EpromBuffer(124 + i)
            AirLineDiameter(i) = EpromBuffer(197 + i)
            FlowRateCF(i) = EpromBuffer(245 + i)
        Next i
        Try
            currentTransducer.PR16Temperature = ValidateInteger(EpromBuffer(253), 1, 99, 20)
            currentTransducer.ReservoirDiameter = ValidateDouble(BitConverter.ToDouble(Reservoir, 0), 1, 99.99, 5.13)
            currentTransducer.SampleDiameter = ValidateDouble(BitConverter.ToDouble(SampleDiameter, 0), 1, 99.99, 5)
            currentTransducer.SampleLength = ValidateDouble(BitConverter.ToDouble(SampleLength, 0), 1, 99.99, 5)
            currentTransducer.HeadHeight = ValidateDouble(BitConverter.ToDouble(HeadHeight, 0), 1, 99.99, 10)
            currentTransducer.AirTubeDiameter = ValidateDouble(BitConverter.ToDouble(AirLineDiameter, 0), 0.01, 10, 0.635)
            currentTransducer.FallingHeadCF = ValidateDouble(BitConverter.ToDouble(FlowRateCF, 0), 0.01, 99.99, 4.5)
        Catch ex As Exception
            ' These fallbacks match the defaults given to the validators above.
            currentTransducer.PR16Temperature = 20
            currentTransducer.ReservoirDiameter = 5.13
            currentTransducer.SampleDiameter = 5
            currentTransducer.SampleLength = 5
            currentTransducer.HeadHeight = 10
            currentTransducer.AirTubeDiameter = 0.635
            currentTransducer.FallingHeadCF = 4.5
        End Try
        ' Only 1 means constant head; WriteEProm stores either 1 or 2.
        currentTransducer.IsConstantHead = (EpromBuffer(97) = 1)


        ' The calibration doubles are decoded only when byte 88 holds &H6F (111), which every
        ' WriteEProm stores. Otherwise AdjPrsrB and AnalogB are set to 1 and the other calibration
        ' values to 0.
        If EpromBuffer(88) = &H6F Then
            Dim bytTempAdjm(8), bytPressAdjIncpt(8), bytPressAdjSlp(8), bytPressAdjSlp2(8) As Byte
            Dim bytCalMaxP(8), bytCalHalfP(8), bytCalZeroP(8), bytCalHalfNegP(8), bytCalMaxNegP(8) As Byte
            Dim bytAnalogA(8), bytAnalogB(8), bytAnalogC(8) As Byte
            Dim bytAnalogMaxP(8), bytAnalogHalfP(8), bytAnalogZeroP(8), bytAnalogNegHalfP(8), bytAnalogNegMaxP(8) As Byte
            For i = 0 To 7
                bytTempAdjm(i) = EpromBuffer(34 + i)
                bytPressAdjIncpt(i) = EpromBuffer(42 + i)
                bytPressAdjSlp(i) = EpromBuffer(50 + i)
                bytPressAdjSlp2(i) = EpromBuffer(58 + i)

                bytCalMaxP(i) = EpromBuffer(132 + i)
                bytCalHalfP(i) = EpromBuffer(140 + i)
                bytCalZeroP(i) = EpromBuffer(148 + i)
                bytCalHalfNegP(i) = EpromBuffer(156 + i)
                bytCalMaxNegP(i) = EpromBuffer(164 + i)

                bytAnalogA(i) = EpromBuffer(172 + i)
                bytAnalogB(i) = EpromBuffer(180 + i)
                bytAnalogC(i) = EpromBuffer(188 + i)

                bytAnalogMaxP(i) = EpromBuffer(205 + i)
                bytAnalogHalfP(i) = EpromBuffer(213 + i)
                bytAnalogZeroP(i) = EpromBuffer(221 + i)
                bytAnalogNegHalfP(i) = EpromBuffer(229 + i)
                bytAnalogNegMaxP(i) = EpromBuffer(237 + i)
            Next i
            currentTransducer.AdjTemp = BitConverter.ToDouble(bytTempAdjm, 0)
            currentTransducer.AdjPrsrA = BitConverter.ToDouble(bytPressAdjIncpt, 0)
            currentTransducer.AdjPrsrB = BitConverter.ToDouble(bytPressAdjSlp, 0)
            currentTransducer.AdjPrsrC = BitConverter.ToDouble(bytPressAdjSlp2, 0)
            currentTransducer.CalMax = BitConverter.ToDouble(bytCalMaxP, 0)
            currentTransducer.CalHalf = BitConverter.ToDouble(bytCalHalfP, 0)
            currentTransducer.CalZero = BitConverter.ToDouble(bytCalZeroP, 0)
            currentTransducer.CalNegHalf = BitConverter.ToDouble(bytCalHalfNegP, 0)
            currentTransducer.CalNegMax = BitConverter.ToDouble(bytCalMaxNegP, 0)
            currentTransducer.AnalogA = BitConverter.ToDouble(bytAnalogA, 0)
            currentTransducer.AnalogB = BitConverter.ToDouble(bytAnalogB, 0)
            currentTransducer.AnalogC = BitConverter.ToDouble(bytAnalogC, 0)
            currentTransducer.AnalogMax = BitConverter.ToDouble(bytAnalogMaxP, 0)
            currentTransducer.AnalogHalf = BitConverter.ToDouble(bytAnalogHalfP, 0)
            currentTransducer.AnalogZero = BitConverter.ToDouble(bytAnalogZeroP, 0)
            currentTransducer.AnalogNegHalf = BitConverter.ToDouble(bytAnalogNegHalfP, 0)
            currentTransducer.AnalogNegMax = BitConverter.ToDouble(bytAnalogNegMaxP, 0)

        Else        'clears calibration if eprom memory is corrupt
            currentTransducer.AdjPrsrA = 0
            currentTransducer.AdjPrsrB = 1
            currentTransducer.AdjPrsrC = 0
            currentTransducer.AdjTemp = 0
            currentTransducer.CalMax = 0
            currentTransducer.CalHalf = 0
            currentTransducer.CalZero = 0
            currentTransducer.CalNegHalf = 0
            currentTransducer.CalNegMax = 0

            currentTransducer.AnalogA = 0
            currentTransducer.AnalogB = 1
            currentTransducer.AnalogC = 0

            currentTransducer.AnalogMax = 0
            currentTransducer.AnalogHalf = 0
            currentTransducer.AnalogZero = 0
            currentTransducer.AnalogNegHalf = 0
            currentTransducer.AnalogNegMax = 0
        End If
        ' Status 9 and isLoaded True stop MainLoop from reading this EEPROM again, and IsChanged
        ' False keeps the values just read from being written straight back.
        currentTransducer.status = 9
        currentTransducer.IsChanged = False
        currentTransducer.isLoaded = True
    End Sub

    ''' <summary>
    ''' Rebuilds the EEPROM image from the currentTransducer fields on top of the cached bytes, then
    ''' writes only the addresses whose value differs from the cache. Addresses 254 and 255 are
    ''' copied from the cache and set by no field, so they are never rewritten.
    ''' </summary>
    Private Sub WriteEProm(ByVal indx)
        Dim writeByte As Byte

        For i = 1 To 255
            EpromBuffer(i) = currentTransducer.EpromBuffer(i)
        Next i
        'write/read arbitary characters to store this info
        WriteEEPromString(currentTransducer.Name, 1, 20)    '1:14 hex
        WriteEEPromString(currentTransducer.SerialNum, 21, 10)
        ' Inverse of the decode in ReadEProm: Model 5 with CalibrationMethod 2 is stored as 105.
        EpromBuffer(31) = currentTransducer.Model + If(currentTransducer.CalibrationMethod = 1, 0, 100)
        ' Priority occupies one byte, so it is clamped to 255; the clamp also changes the record's
        ' own value.
        If currentTransducer.Priority > 255 Then
            currentTransducer.Priority = 255
        End If
        EpromBuffer(32) = currentTransducer.Priority
        EpromBuffer(33) = ((If(currentTransducer.LoggingActive, 2, 0)) + If(currentTransducer.LoggingManual, 0, 1))
        WriteEEDateTime(currentTransducer.StartDate, 66)
        WriteEEDateTime(currentTransducer.EndDate, 72)
        WriteEEDateTime(currentTransducer.LastReading, 78)
        EpromBuffer(84) = currentTransducer.LogPUnit
        EpromBuffer(85) = currentTransducer.LogTUnit
        Try
            EpromBuffer(86) = currentTransducer.Frequency
            EpromBuffer(87) = currentTransducer.FreqUnit
        Catch ex As Exception
        End Try
        EpromBuffer(196) = currentTransducer.Gain
        ' The marker is always set, so the next ReadEProm decodes the calibration block.
        EpromBuffer(88) = 111
        EpromBuffer(97) = If(currentTransducer.IsConstantHead, 1, 2)
        EpromBuffer(98) = currentTransducer.SteadyStatePercent
        EpromBuffer(99) = currentTransducer.SteadyStateConsecutive

        'map constant head
        Dim bytPressAdjIncpt As Byte() = BitConverter.GetBytes(currentTransducer.AdjPrsrA)
        Dim bytPressAdjSlp As Byte() = BitConverter.GetBytes(currentTransducer.AdjPrsrB)
        Dim bytPressAdjSlp2 As Byte() = BitConverter.GetBytes(currentTransducer.AdjPrsrC)
        Dim bytAnalogA As Byte() = BitConverter.GetBytes(currentTransducer.AnalogA)
        Dim bytAnalogB As Byte() = BitConverter.GetBytes(currentTransducer.AnalogB)
        Dim bytAnalogC As Byte() = BitConverter.GetBytes(currentTransducer.AnalogC)
        Dim bytCalMaxP As Byte() = BitConverter.GetBytes(currentTransducer.CalMax)
        Dim bytCalHalfP As Byte() = BitConverter.GetBytes(currentTransducer.CalHalf)
        Dim bytCalZeroP As Byte() = BitConverter.GetBytes(currentTransducer.CalZero)
        Dim bytCalHalfNegP As Byte() = BitConverter.GetBytes(currentTransducer.CalNegHalf)
        Dim bytCalMaxNegP As Byte() = BitConverter.GetBytes(currentTransducer.CalNegMax)
        Dim bytAnalogMaxP As Byte() = BitConverter.GetBytes(currentTransducer.AnalogMax)
        Dim bytAnalogHalfP As Byte() = BitConverter.GetBytes(currentTransducer.AnalogHalf)
        Dim bytAnalogZeroP As Byte() = BitConverter.GetBytes(currentTransducer.AnalogZero)
        Dim bytAnalogNegHalfP As Byte() = BitConverter.GetBytes(currentTransducer.AnalogNegHalf)
        Dim bytAnalogNegMaxP As Byte() = BitConverter.GetBytes(currentTransducer.AnalogNegMax)
        Dim bytTempAdjm As Byte() = BitConverter.GetBytes(currentTransducer.AdjTemp)
        For i = 0 To 7
            EpromBuffer(34 + i) = bytTempAdjm(i)
        Next

        Dim Reservoir As Byte() = BitConverter.GetBytes(currentTransducer.ReservoirDiameter)
        Dim SampleDiameter As Byte() = BitConverter.GetBytes(currentTransducer.SampleDiameter)
        Dim SampleLength As Byte() = BitConverter.GetBytes(currentTransducer.SampleLength)
        Dim HeadHeight As Byte() = BitConverter.GetBytes(currentTransducer.HeadHeight)
        Dim AirLineDiameter As Byte() = BitConverter.GetBytes(currentTransducer.AirTubeDiameter)
        Dim FlowRateCF As Byte() = BitConverter.GetBytes(currentTransducer.FallingHeadCF)
        For i = 0 To 7

            EpromBuffer(42 + i) = bytPressAdjIncpt(i)
            EpromBuffer(50 + i) = bytPressAdjSlp(i)
            EpromBuffer(58 + i) = bytPressAdjSlp2(i)

            EpromBuffer(132 + i) = bytCalMaxP(i)
            EpromBuffer(140 + i) = bytCalHalfP(i)
            EpromBuffer(148 + i) = bytCalZeroP(i)
            EpromBuffer(156 + i) = bytCalHalfNegP(i)
            EpromBuffer(164 + i) = bytCalMaxNegP(i)

            EpromBuffer(172 + i) = bytAnalogA(i)
            EpromBuffer(180 + i) = bytAnalogB(i)
            EpromBuffer(188 + i) = bytAnalogC(i)

            EpromBuffer(205 + i) = bytAnalogMaxP(i)
            EpromBuffer(213 + i) = bytAnalogHalfP(i)
            EpromBuffer(221 + i) = bytAnalogZeroP(i)
            EpromBuffer(229 + i) = bytAnalogNegHalfP(i)
            EpromBuffer(237 + i) = bytAnalogNegMaxP(i)

            EpromBuffer(100 + i) = Reservoir(i)
            EpromBuffer(108 + i) = SampleDiameter(i)
            EpromBuffer(116 + i) = SampleLength(i)
            EpromBuffer(124 + i) = HeadHeight(i)
            EpromBuffer(197 + i) = AirLineDiameter(i)
            EpromBuffer(245 + i) = FlowRateCF(i)
        Next i
        EpromBuffer(253) = currentTransducer.PR16Temperature
        WriteEEPromString(currentTransducer.LogFile, 89, 8)
        'compare values and only write if different
        For i = 1 To 255
            If EpromBuffer(i) <> currentTransducer.EpromBuffer(i) Then
                writeByte = EpromBuffer(i)
                MCP2210.M_Mcp2210_WriteEEProm(mcpHandle(indx), i, writeByte)
                currentTransducer.EpromBuffer(i) = EpromBuffer(i)
            End If
        Next i
        currentTransducer.IsChanged = False
    End Sub

    ''' <summary>
    ''' Reads up to lngth characters starting at address indx and stops at the first zero byte. A
    ''' full field, such as a 20-character Name, has no terminator and returns all 20.
    ''' </summary>
    Private Function ReadEEPromString(ByVal indx As Integer, ByVal lngth As Integer) As String
        Dim readbuff As Integer, readStr As String = ""
        For i As Integer = 0 To lngth - 1
            readbuff = EpromBuffer(i + indx)
            If readbuff > 0 Then
                readStr += Chr(readbuff)
            Else
                Exit For
            End If
        Next
        Return readStr
    End Function

    ''' <summary>
    ''' Fills exactly lngth bytes, copying characters by their Asc code. Shorter strings are padded
    ''' with zeros and longer ones are cut, so a 12-character LogFile keeps its first 8.
    ''' </summary>
    Private Sub WriteEEPromString(ByVal s As String, ByVal indx As Integer, ByVal lngth As Integer)
        For i As Integer = 0 To lngth - 1
            If i >= s.Length Then
                EpromBuffer(i + indx) = 0
            Else
                EpromBuffer(i + indx) = Asc(s.Substring(i, 1))
            End If
        Next
    End Sub

    ''' <summary>
    ''' The six bytes hold a two-digit year after 2000, then month, day, hour, minute and second.
    ''' Each is zero-padded to two digits and parsed exactly with the invariant culture. An
    ''' impossible value, such as month 0 or a year byte above 99, fails the parse and returns
    ''' Nothing, the default Date.
    ''' </summary>
    Private Function ReadEEDateTime(ByVal indx As Integer) As Date       '6 bytes
        Dim valYear As String = EpromBuffer(indx).ToString("D2")
        Dim valMonth As String = EpromBuffer(indx + 1).ToString("D2")
        Dim valDay As String = EpromBuffer(indx + 2).ToString("D2")
        Dim valHour As String = EpromBuffer(indx + 3).ToString("D2")
        Dim valMinute As String = EpromBuffer(indx + 4).ToString("D2")
        Dim valSecond As String = EpromBuffer(indx + 5).ToString("D2")
        Dim retDateTime As Date
        Try
            retDateTime = Date.ParseExact(valMonth + "/" + valDay + "/20" + valYear + " " + valHour + ":" + valMinute + ":" + valSecond, "MM/dd/yyyy HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
        Catch ex As Exception
            retDateTime = Nothing
        End Try
        Return retDateTime
    End Function

    ''' <summary>
    ''' Dates in year 2000 or earlier are skipped, including the default Date that ReadEEDateTime
    ''' returns on failure, so the cached six bytes stay unchanged.
    ''' </summary>
    Private Sub WriteEEDateTime(ByVal dateVal As Date, ByVal indx As Integer)       '6 bytes
        If dateVal.Year > 2000 Then
            Try
                EpromBuffer(indx) = dateVal.Year - 2000
                EpromBuffer(indx + 1) = dateVal.Month
                EpromBuffer(indx + 2) = dateVal.Day
                EpromBuffer(indx + 3) = dateVal.Hour
                EpromBuffer(indx + 4) = dateVal.Minute
                EpromBuffer(indx + 5) = dateVal.Second
            Catch ex As Exception
            End Try
        End If
    End Sub


End Class
