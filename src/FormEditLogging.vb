''' <summary>
''' This form edits one Transducer's logging settings: the frequency and its unit, the log file
''' name, and manual or scheduled start and stop. Load copies these values from trans into the
''' controls, falling back to defaults when the unit or dates cannot be applied. Save validates the
''' interval and, for scheduled logging, the date range and log file, creating the folder and a
''' header-only file when the file is missing, then closes with OK. Nothing here copies edited
''' values back to trans. Key-press and text handlers restrict input, and the radio handler enables
''' the date pickers.
''' </summary>
Public Class FormEditLogging

    ''' <summary>
    ''' This must be assigned before the form loads, because Load reads it straight away.
    ''' </summary>
    Public trans As Transducer

    Private Sub FormEditLogging_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbxFrequency.Text = trans.Frequency.ToString
        LblNameValue.Text = trans.Name
        LblSerialNumValue.Text = trans.SerialNum
        ' A blank or whitespace-only LogFile gets a default built from the name, so Name "P1"
        ' shows "LogFile_P1".
        If trans.LogFile.Trim.Length < 1 Then
            tbxFilename.Text = "LogFile_" & trans.Name
        Else
            tbxFilename.Text = trans.LogFile
        End If
        Try
            ' FreqUnit is treated as 1-based against the 0-based combo, so FreqUnit 2 selects
            ' index 1. If any of these three assignments throws, the catch resets all of them,
            ' including an index that was already set.
            cboFrequency.SelectedIndex = trans.FreqUnit - 1
            dtpStart.Value = trans.StartDate
            dtpEnd.Value = trans.EndDate
        Catch ex As Exception
            cboFrequency.SelectedIndex = 0
            dtpStart.Value = Date.Now
            dtpEnd.Value = DateAdd(DateInterval.Day, 1, Date.Now)
        End Try
        ' Changing either radio's state raises the shared CheckedChanged handler, which enables or
        ' disables the date pickers to match.
        If trans.LoggingManual Then
            rbManual.Checked = True
        Else
            rbSchedule.Checked = True
        End If
        'set tooltip information
        ToolTip1.SetToolTip(tbxFilename, "Enter the name for a text file where logged readings will be saved." &
                            Environment.NewLine & "You may also optionally enter a drive and path name, but the total" &
                            Environment.NewLine & "length can't be longer than 8 characters.  The file will automatically" &
                            Environment.NewLine & "have an extension of .TXT, so do not enter an extension.")
        ToolTip1.SetToolTip(tbxFrequency, "Enter the frequency with which readings will be saved to the" &
                            Environment.NewLine & "designated log file.  The frequency must be at least 5 seconds.")
        ToolTip1.SetToolTip(cboFrequency, "Enter the unit type, as seconds, minutes, hours, or" &
                            Environment.NewLine & "days, for the frequency at which readings are logged.")
        ToolTip1.SetToolTip(rbManual, "Start and stop logging manually.  Logging will begin" &
                            Environment.NewLine & "immediately after activating, and stop only when deactivated.")
        ToolTip1.SetToolTip(rbSchedule, "Once logging has been activated, readings will only start" &
                            Environment.NewLine & "logging after the scheduled start time has arrived.  Logging" &
                            Environment.NewLine & "will stop automatically at the scheduled stop time.")
        ToolTip1.SetToolTip(dtpStart, "This is the time and date that logging will begin if" &
                            Environment.NewLine & "logging is active and scheduled logging has been selected.")
        ToolTip1.SetToolTip(dtpEnd, "This is the time and date that logging will automatically" &
                            Environment.NewLine & "stop if logging is active and scheduled logging has been selected.")
        'ensure that logging interval is valid
        Dim interval As Integer
        Try
            ' The implicit string-to-Integer conversion throws on empty, non-numeric or
            ' overflowing text, and that becomes 0.
            interval = tbxFrequency.Text
        Catch ex As Exception
            interval = 0
        End Try
        ' Index 0 is taken as the seconds unit. A value under 1, or under 5 at index 0 or with no
        ' selection, switches the unit to index 1 instead of changing the number. For example, 3
        ' at index 0 becomes 3 at index 1.
        If interval < 1 Or (interval < 5 And cboFrequency.SelectedIndex < 1) Then
            cboFrequency.SelectedIndex = 1
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'ensure that the logging interval is valid
        Dim interval As Integer
        Try
            interval = tbxFrequency.Text
        Catch ex As Exception
            interval = 0
        End Try
        ' This is the same rule as in Load, but here the save is refused. For example, 3 at index
        ' 0 is rejected and 3 at index 1 passes.
        If interval < 1 Or (interval < 5 And cboFrequency.SelectedIndex < 1) Then
            MessageBox.Show("The logging frequency must be 5 seconds or greater", "Invalid Frequency")
            Exit Sub
        End If
        ' if scheduled logging is activating, make sure the start/end dates and times are valid
        If rbSchedule.Checked Then
            Try
                ' Each Date is parsed from the picker's displayed text, so it holds only what that
                ' display format shows. A parse failure falls to the catch below.
                Dim startDate As Date = dtpStart.Text
                Dim endDate As Date = dtpEnd.Text
                ' Any start earlier than the current moment stops the save.
                If startDate < Date.Now Then
                    MessageBox.Show("The end date/time for scheduled logging is in the past. Please select manual logging or change the date/time range.")
                    Exit Sub
                End If
                ' Only an end strictly before the start is rejected, so equal start and end times
                ' pass.
                If endDate < startDate Then
                    MessageBox.Show("The start date/time must be earlier than the end date/time. Please select manual logging or change the date/time range.")
                    Exit Sub
                End If
            Catch ex As Exception
                MessageBox.Show("The start and end date/times are not valid. Please select manual logging or set valid date/times.")
                Exit Sub
            End Try
        End If
        ' Writing the trimmed text back raises TextChanged, which strips slashes again.
        tbxFilename.Text = tbxFilename.Text.Trim
        If rbSchedule.Checked Then
            Dim filename As String = tbxFilename.Text & ".txt"
            'if the log file is not valid, then can't use scheduled logging
            If filename = ".txt" Then
                MessageBox.Show("Please enter a valid name for the log file, or select Manual Start/Stop")
                Exit Sub
            End If
            'make sure the log file actually exists
            Try
                ' A relative name resolves against the current working directory. Any exception
                ' the outer Try catches is swallowed, and the save continues.
                If My.Computer.FileSystem.FileExists(filename) = False Then
                    ' The name splits at the last backslash, so "logs\run1.txt" gives the path
                    ' "logs" and the name "run1.txt".
                    Dim slashPos As Integer = filename.LastIndexOf("\")
                    Dim path As String = ""
                    Dim baseFilename As String = filename
                    If slashPos > -1 Then
                        path = filename.Substring(0, slashPos)
                        baseFilename = filename.Substring(slashPos + 1)
                        If My.Computer.FileSystem.DirectoryExists(path) = False Then
                            Try
                                My.Computer.FileSystem.CreateDirectory(path)
                            Catch ex As Exception
                                MessageBox.Show("Unable to create the folder in which to place the log file " & filename & Environment.NewLine _
                                                & ex.Message, "Error Creating Directory", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End Try
                        End If
                    End If
                    Try
                        ' This runs only when the file does not exist, so an existing log is never
                        ' truncated. The new file holds just the CRLF-terminated CSV header.
                        My.Computer.FileSystem.WriteAllText(filename, "Monitor Name, Serial Number, Date/Time, Pressure, Pressure Unit, Temperature, Temperature Unit" & vbCrLf, False)
                    Catch ex As Exception
                        MessageBox.Show("Unable to create the log file " & filename & Environment.NewLine _
                                        & ex.Message, "Error Creating Log File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                End If
            Catch ex As Exception
            End Try
        End If
        'close the form
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Setting OK lets a caller using ShowDialog tell a save apart from cancelling.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both radios share this handler, and it reads only rbSchedule, so either event gives the same
    ''' result.
    ''' </summary>
    Private Sub rbManual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbManual.CheckedChanged, rbSchedule.CheckedChanged
        'if the scheduled button is checked, make the date and time fields enabled
        Dim enabled As Boolean = rbSchedule.Checked
        lblStartTime.ForeColor = If(enabled, Color.Black, Color.DarkGray)
        lblEndTime.ForeColor = If(enabled, Color.Black, Color.DarkGray)
        dtpStart.Enabled = enabled
        dtpEnd.Enabled = enabled
    End Sub

    Private Sub tbxFrequency_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxFrequency.KeyPress
        'allow only numbers and backspaces
        If Not Char.IsDigit(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbxFilename_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxFilename.KeyPress
        'disallow periods and slashes since the file extension is automatic
        If e.KeyChar = "." Or e.KeyChar = "/" Or e.KeyChar = "\" Then
            e.Handled = True
        End If
    End Sub

    Private Sub tbxFilename_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbxFilename.TextChanged
        ' Assigning identical text raises no further TextChanged, so the re-entry stops after one
        ' pass.
        tbxFilename.Text = tbxFilename.Text.Replace("/", "").Replace("\", "")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' DialogResult is left unset here, so a modal caller receives Cancel.
        Me.Close()
    End Sub

End Class
