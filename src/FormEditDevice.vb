' Lets the user edit one transducer's settings from the shared GlobalVars.transdcrs array and
' checks that its log file can be created. The caller sets TransIndex first, then optionally
' SetupMode, then shows the form. Load relies on trans already being set. Save validates or
' creates the log file and its folder, then closes the form with DialogResult.OK. Picking a model
' updates the model label and, through DisplayMaxPSI, both trans.MaxPSI and the PSI label.
Imports System.IO

Public Class FormEditDevice

    ''' <summary>
    ''' Only the SetupMode setter reads this flag.
    ''' </summary>
    Private isSetupMode As Boolean
    Private trans As Transducer
    Private transIdx As Integer

    ''' <summary>
    ''' Must be set before the form loads, because Load reads trans.LoggingManual and trans.Model
    ''' without a null check.
    ''' </summary>
    Public WriteOnly Property TransIndex() As Integer
        Set(ByVal value As Integer)
            transIdx = value
            trans = GlobalVars.transdcrs(value)

            tbxName.Text = trans.Name
            LblSerialNumValue.Text = trans.SerialNum
            tbxSerialNumber.Text = trans.SerialNum
            LblModelValue.Text = trans.ModelName
            lblMfgValue.Text = trans.Mfg

            tbxFilename.Text = trans.LogFile

            ' DisplayMaxPSI also writes trans.MaxPSI, so setting the index changes the transducer
            ' as well as the display.
            DisplayMaxPSI(trans.ModelName)

        End Set
    End Property

    ''' <summary>
    ''' Set this after TransIndex, because it copies the label text that TransIndex filled into the
    ''' edit controls.
    ''' </summary>
    Public WriteOnly Property SetupMode() As Boolean
        Set(ByVal value As Boolean)
            isSetupMode = value
            If isSetupMode Then
                LblSerialNumValue.Visible = False
                tbxSerialNumber.Visible = True

                LblModelValue.Visible = False
                cboModel.Visible = True

                tbxSerialNumber.Text = LblSerialNumValue.Text
                ' Selecting the item raises cboModel_SelectedIndexChanged, which refreshes the
                ' model label and the maximum PSI.
                cboModel.SelectedItem = LblModelValue.Text

                PnlMfg.Visible = True
                PnlInfo.Left = 10
            Else
                ' Centres the info panel in the edit panel. For example, widths of 400 and 250
                ' give Left = 75, with the Double result rounded to an Integer.
                PnlInfo.Left = (pnlEdit.Width - PnlInfo.Width) / 2
            End If
        End Set
    End Property

    Private Sub FormEditDevice_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' The log panel's background shows whether logging is manual (pink) or not (Honeydew).
        If trans.LoggingManual Then
            pnlLogFile.BackColor = Color.FromArgb(255, 240, 242)
        Else
            pnlLogFile.BackColor = Color.Honeydew
        End If

        ToolTip1.SetToolTip(btnSave, _
                            "Save any changes you have made to the Monitor's settings." & Environment.NewLine & _
                            "Settings are stored in the Monitor itself.")

        ToolTip1.SetToolTip(btnCancel, _
                            "Close this form without saving any changes.")

        ToolTip1.SetToolTip(tbxName, _
                    "Enter a name for the currently selected Monitor transducer." & Environment.NewLine & _
                    "You can enter any name up to 20 characters in length.")

        ToolTip1.SetToolTip(tbxFilename, _
                    "Enter the name for a text file where logged readings will be saved." & _
                    Environment.NewLine & _
                    "You may also optionally enter a drive and path name, but the total" & _
                    Environment.NewLine & _
                    "length can't be longer than 30 characters.  The file will automatically" & _
                    Environment.NewLine & _
                    "have an extension of .TXT, so do not enter an extension.")

        ' PressureUnits is read from index 1, so combo index 0 holds unit 1.
        For i As Integer = 1 To NumPrsrUnits()
            cboPunit.Items.Add(PressureUnits(i))
        Next
        ' Open on the Monitor's own model, unit and gain, which OK stores back.
        cboModel.SelectedIndex = trans.Model - 1
        ' Model and unit numbers start at 1 while combo indexes start at 0, hence the minus one.
        ' Setting the model index also raises the model change handler.
        cboPunit.SelectedIndex = trans.LogPUnit - 1
        ' The gain is matched by its text. If no item has that text, the selection is not changed.
        cboGain.SelectedItem = trans.Gain.ToString

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btnSave.Click

        ' A name made up only of keyboard input can't contain a dot, so ".txt" is always the only
        ' extension.
        If tbxFilename.Text.Length < 1 Then
            MessageBox.Show("You must enter a valid log file name.", _
                      "Missing Log File Name")
            Exit Sub
        End If
        ' A name with no drive is resolved against the current directory. For example,
        ' "logs\pump1" becomes "logs\pump1.txt", dirPos is 4, and pathName is "logs".
        Dim filename As String = tbxFilename.Text + ".txt"
        Dim fileExists As Boolean = My.Computer.FileSystem.FileExists(filename)
        ' An existing file is kept as it is. Only a new file gets the header row.
        If Not fileExists Then
            Dim dirPos As Integer = filename.LastIndexOf("\")
            Dim pathName As String = ""
            Dim fileOnly As String = filename
            If dirPos > -1 Then
                pathName = filename.Substring(0, dirPos)
                fileOnly = filename.Substring(dirPos + 1)
                Dim dirExists As Boolean = My.Computer.FileSystem.DirectoryExists(pathName)
                If Not dirExists Then
                    Try
                        My.Computer.FileSystem.CreateDirectory(pathName)
                    Catch ex As System.Exception
                        MessageBox.Show("Unable to create the folder in which to place the log file " & _
                                        filename & Environment.NewLine & ex.Message, _
                               "Error Creating Directory", _
                               MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End Try
                End If
            End If

            Try
                ' False means overwrite, so the file is created holding just the comma-separated
                ' header line.
                My.Computer.FileSystem.WriteAllText(filename, _
                                "Monitor Name, Serial Number, Date/Time, Pressure, " & _
                                "Pressure Unit, Temperature, Temperature Unit" & vbCrLf, False)

            Catch ex As System.Exception
                MessageBox.Show("Unable to create the log file " & _
                                filename & Environment.NewLine & ex.Message, _
                       "Error Creating Log File", _
                       MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End Try
        End If
        ' Setting OK is how the caller learns the user saved. This form copies none of the edited
        ' fields back into trans.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    Private Sub cboModel_SelectedIndexChanged(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cboModel.SelectedIndexChanged

        LblModelValue.Text = cboModel.SelectedItem
        DisplayMaxPSI(cboModel.SelectedItem)
    End Sub

    Private Sub tbxFrequency_KeyPress(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Only allow numbers
        If (Not Char.IsDigit(e.KeyChar)) And (Asc(e.KeyChar) <> 8) Then
            e.Handled = True
        End If

    End Sub

    Private Sub tbxFilename_KeyPress(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbxFilename.KeyPress
        ' Filename to prevent "."'s
        If e.KeyChar = "." Then
            e.Handled = True
        End If
    End Sub

    ''' <summary> Displays the Maximum PSI for the model of transducer 
    '''           being edited. </summary>
    ''' <param name="modelName"> The name of the model of transducer being
    '''                          edited. </param>
    Private Sub DisplayMaxPSI(ByVal modelName As String)
        ' Starting from "0" and 0 means any failed parse shows "0 PSI Max" and leaves MaxPSI at 0.
        Dim model As String = "0"
        trans.MaxPSI = 0
        Try
            ' If the fifth character is "P", two digits are read from index 6 (so "XXXXPX30" gives
            ' 30). Otherwise three digits are read from index 5 ("XXXXX100" gives 100). A short or
            ' non-numeric name throws, and the empty Catch swallows it.
            If modelName.Substring(4, 1) = "P" Then
                model = modelName.Substring(6, 2)
            Else
                model = modelName.Substring(5, 3)
            End If
            Dim modelInt As Integer = Integer.Parse(model)
            trans.MaxPSI = modelInt
            ' Rewriting through the Integer drops leading zeros, so "030" is displayed as 30.
            model = modelInt.ToString
        Catch
        End Try
        LblMaxPSI.Text = model & " PSI Max"
    End Sub

End Class
