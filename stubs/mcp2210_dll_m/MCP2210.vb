' Stand-in for the MCP2210 USB-to-SPI bridge's managed library (mcp2210_dll_m), a device.
' Each subfolder of the folder named by MCP2210_DEVICES (default: "devices" in the working folder)
' is one simulated device, its folder name the serial number. The folder holds eeprom.bin
' (256 bytes), pressure.txt (psi) and temperature.txt (degrees Celsius).
Imports System.IO
Imports System.Text

Namespace mcp2210_dll_m

    Public Class MCP2210

        Private Const E_DEVICE_GONE As Integer = -30
        Private Shared ReadOnly OpenDevices As New Dictionary(Of Long, String)
        Private Shared NextHandle As Long = 1

        Private Shared Function DevicesFolder() As String
            Dim folder As String = Environment.GetEnvironmentVariable("MCP2210_DEVICES")
            If String.IsNullOrEmpty(folder) Then folder = "devices"
            Return Path.GetFullPath(folder)
        End Function

        Private Shared Function DeviceFolders() As String()
            If Not Directory.Exists(DevicesFolder()) Then Return New String() {}
            Dim folders As String() = Directory.GetDirectories(DevicesFolder())
            Array.Sort(folders, StringComparer.Ordinal)
            Return folders
        End Function

        ''' <summary>The device's folder, or Nothing when the handle is unknown or the device is unplugged.</summary>
        Private Shared Function FolderOf(ByVal handle As IntPtr) As String
            Dim folder As String = Nothing
            SyncLock OpenDevices
                If Not OpenDevices.TryGetValue(handle.ToInt64(), folder) Then Return Nothing
            End SyncLock
            If Not Directory.Exists(folder) Then Return Nothing
            Return folder
        End Function

        Private Shared Function ReadValue(ByVal folder As String, ByVal fileName As String) As Double
            Dim value As Double = 0
            Try
                Double.TryParse(File.ReadAllText(Path.Combine(folder, fileName)).Trim(), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value)
            Catch ex As Exception
                value = 0
            End Try
            Return value
        End Function

        Private Shared Function ReadEEPromImage(ByVal folder As String) As Byte()
            Dim image(255) As Byte
            Dim f As String = Path.Combine(folder, "eeprom.bin")
            If File.Exists(f) Then
                Dim stored As Byte() = File.ReadAllBytes(f)
                Array.Copy(stored, image, Math.Min(stored.Length, 256))
            End If
            Return image
        End Function

        Public Shared Function M_Mcp2210_GetConnectedDevCount(ByVal vid As Integer, ByVal pid As Integer) As Integer
            If vid <> 1240 Or pid <> 222 Then Return 0
            Return DeviceFolders().Length
        End Function

        ''' <summary>
        ''' devPath is left as passed, where the library fills it with the opened device's path.
        ''' </summary>
        Public Shared Function M_Mcp2210_OpenByIndex(ByVal vid As Integer, ByVal pid As Integer, ByVal index As Integer, ByVal devPath As StringBuilder) As IntPtr
            Dim folders As String() = DeviceFolders()
            If vid <> 1240 Or pid <> 222 Or index < 0 Or index >= folders.Length Then Return New IntPtr(E_DEVICE_GONE)
            SyncLock OpenDevices
                Dim handle As Long = NextHandle
                NextHandle += 1
                OpenDevices(handle) = folders(index)
                Return New IntPtr(handle)
            End SyncLock
        End Function

        Public Shared Function M_Mcp2210_Close(ByVal handle As IntPtr) As Integer
            SyncLock OpenDevices
                OpenDevices.Remove(handle.ToInt64())
            End SyncLock
            Return 0
        End Function

        ''' <summary>
        ''' Every setting is ignored and only the handle is checked, where the library writes these
        ''' SPI settings to the chip.
        ''' </summary>
        Public Shared Function M_Mcp2210_SetSpiConfig(ByVal handle As IntPtr, ByVal cfgSelector As Integer, ByVal baudRate As Long, ByVal idleCsVal As UInteger, ByVal activeCsVal As UInteger, ByVal csToDataDly As UInteger, ByVal dataToCsDly As UInteger, ByVal dataToDataDly As UInteger, ByVal txferSize As Integer, ByVal spiMd As Integer) As Integer
            Return If(FolderOf(handle) Is Nothing, E_DEVICE_GONE, 0)
        End Function

        Private Shared Function GetString(ByVal handle As IntPtr, ByVal target As StringBuilder, ByVal text As String) As Integer
            Dim folder As String = FolderOf(handle)
            If folder Is Nothing Then Return E_DEVICE_GONE
            target.Clear()
            target.Append(If(text, Path.GetFileName(folder)))
            Return 0
        End Function

        Public Shared Function M_Mcp2210_GetSerialNumber(ByVal handle As IntPtr, ByVal serialNumber As StringBuilder) As Integer
            Return GetString(handle, serialNumber, Nothing)
        End Function

        ''' <summary>
        ''' The manufacturer and product strings are fixed here, where the library reads the ones
        ''' stored in the device, which can be rewritten.
        ''' </summary>
        Public Shared Function M_Mcp2210_GetManufacturerString(ByVal handle As IntPtr, ByVal manufacturer As StringBuilder) As Integer
            Return GetString(handle, manufacturer, "Microchip Technology Inc.")
        End Function

        Public Shared Function M_Mcp2210_GetProductString(ByVal handle As IntPtr, ByVal product As StringBuilder) As Integer
            Return GetString(handle, product, "MCP2210 USB to SPI Master")
        End Function

        Public Shared Function M_Mcp2210_ReadEEProm(ByVal handle As IntPtr, ByVal address As Integer, ByRef data As Byte) As Integer
            Dim folder As String = FolderOf(handle)
            If folder Is Nothing Then Return E_DEVICE_GONE
            data = ReadEEPromImage(folder)(address And 255)
            Return 0
        End Function

        Public Shared Function M_Mcp2210_WriteEEProm(ByVal handle As IntPtr, ByVal address As Integer, ByVal data As Byte) As Integer
            Dim folder As String = FolderOf(handle)
            If folder Is Nothing Then Return E_DEVICE_GONE
            Dim image As Byte() = ReadEEPromImage(folder)
            image(address And 255) = data
            File.WriteAllBytes(Path.Combine(folder, "eeprom.bin"), image)
            Return 0
        End Function

        ''' <summary>
        ''' Answers a conversion command: 128 + 16 * gain step reads pressure.txt (psi) at gains 1, 4,
        ''' 8, 16, 32, 64, 128; 136 reads temperature.txt (degrees Celsius). The answer is the 17-bit
        ''' count in the three bytes' high nibble, middle byte and top nibble of the last byte.
        ''' </summary>
        Public Shared Function M_Mcp2210_xferSpiData(ByVal handle As IntPtr, ByVal dataTx As Byte(), ByVal dataRx As Byte(), ByVal baudRate As Long, ByVal txferSize As Integer, ByVal csMask As Integer) As Integer
            ' baudRate, txferSize and csMask are ignored and only the first three bytes of dataRx
            ' are set, where the library clocks txferSize bytes out of dataTx and into dataRx.
            Dim folder As String = FolderOf(handle)
            If folder Is Nothing Then Return E_DEVICE_GONE
            Dim count As Long
            If dataTx(0) = 136 Then
                count = CLng(Math.Round((ReadValue(folder, "temperature.txt") + 273) / 0.02232143)) And &HFFFFL
            Else
                Dim gains As Integer() = {1, 4, 8, 16, 32, 64, 128}
                Dim gain As Integer = gains(Math.Min(Math.Max((dataTx(0) - 128) \ 16, 0), 6))
                count = CLng(Math.Round(ReadValue(folder, "pressure.txt") * gain / 32 / 0.000435869))
                If count < 0 Then count += 131072
                count = count And &H1FFFFL
            End If
            dataRx(0) = CByte(count >> 12)
            dataRx(1) = CByte((count >> 4) And 255)
            dataRx(2) = CByte((count And 15) << 4)
            Return 0
        End Function

    End Class

End Namespace
