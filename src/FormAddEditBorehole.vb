''' <summary>
''' A dialog that either creates a borehole under a location or edits an existing one. The caller
''' sets IsAddNew, ParentLocation and EditBorehole before the form loads. Load fills the fields from
''' EditBorehole, and Save checks the input and copies it back into that same object. On add, Save
''' then passes the object to ParentLocation.AddBorehole; on edit, it calls WriteBoreholeInfo.
''' Cancel clears EditBorehole and closes without writing anything.
''' </summary>
Public Class FormAddEditBorehole

    ''' <summary>
    ''' Selects the add or the edit path in both Load and Save, so it must be set before the form is
    ''' shown.
    ''' </summary>
    Public IsAddNew As Boolean
    Public ParentLocation As clsLocation
    ''' <summary>
    ''' Load reads Name and Description from this object in both modes, so it must be set even when
    ''' adding a new borehole.
    ''' </summary>
    Public EditBorehole As clsBorehole

    Private Sub FormAddEditBorehole_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        tbName.Focus()
    End Sub

    Private Sub FormAddEditBorehole_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        tbName.Focus()
    End Sub

    Private Sub FormAddEditBorehole_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' These defaults stay in edit mode whenever the stored value is not strictly between 0 and
        ' 100. For example, a stored radius of 150 is shown as 3.
        tbRadius.Text = "3"
        tbTemperature.Text = "20"

        'Determine if new borehole or edit existing borehole.
        If IsAddNew Then
            Me.Text = "Add New Borehole"
            BtnSave.Text = "Create Borehole"
        Else
            Me.Text = "Edit Borehole "
            BtnSave.Text = "Save Changes"
            If EditBorehole.BHRadius > 0 And EditBorehole.BHRadius < 100 Then
                tbRadius.Text = CStr(EditBorehole.BHRadius)
            End If
            If EditBorehole.BHTemperature > 0 And EditBorehole.BHTemperature < 100 Then
                tbTemperature.Text = CStr(EditBorehole.BHTemperature)
            End If
            ' A stored soil type outside 1 to 4 leaves no button checked, so Save forces the user
            ' to pick one.
            rbSoilType1.Checked = EditBorehole.SoilType = 1
            rbSoilType2.Checked = EditBorehole.SoilType = 2
            rbSoilType3.Checked = EditBorehole.SoilType = 3
            rbSoilType4.Checked = EditBorehole.SoilType = 4
        End If

        'Display Borehole information in the form fields.
        rbSoilType1.Text = SoilTypeDescription(1)
        rbSoilType2.Text = SoilTypeDescription(2)
        rbSoilType3.Text = SoilTypeDescription(3)
        rbSoilType4.Text = SoilTypeDescription(4)

        ' In add mode these come from whatever Name and Description the passed-in object already
        ' holds.
        tbName.Text = EditBorehole.Name
        tbDescription.Text = EditBorehole.Description

        tbName.Focus()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' EditBorehole is cleared on cancel, and DialogResult is never set to OK on this path.
        EditBorehole = Nothing
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click

        Dim SoilTypeIndex As Integer = 0
        Dim tbNameText As String

        'Determine which Soil Type has been selected.
        If rbSoilType1.Checked Then
            SoilTypeIndex = 1
        End If
        If rbSoilType2.Checked Then
            SoilTypeIndex = 2
        End If
        If rbSoilType3.Checked Then
            SoilTypeIndex = 3
        End If
        If rbSoilType4.Checked Then
            SoilTypeIndex = 4
        End If

        'Check to make sure a name has been entered and that Soil Type has been set.
        If tbName.Text.Trim.Length < 1 Then
            MsgBox("Please enter a name for this borehole.", MsgBoxStyle.Exclamation, "Missing Borehole Name")
            tbName.Focus()
            ' Setting None keeps the dialog open so the user can correct the field; each failed
            ' check below does the same.
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        ' Val reads only the leading number, so "12cm" gives 12 and passes, while "abc" or "0.5"
        ' fall below 1 and are rejected.
        If Val(tbRadius.Text) < 1 Then
            MsgBox("Please enter the borehole radius.", MsgBoxStyle.Exclamation, "Missing Borehole Radius")
            tbRadius.Focus()
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        If Val(tbTemperature.Text) < 1 Then
            MsgBox("Please enter the borehole water temperature in degrees Celsius.", MsgBoxStyle.Exclamation, "Missing Borehole Water Temperature")
            tbTemperature.Focus()
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        If SoilTypeIndex < 1 Or SoilTypeIndex > 4 Then
            MsgBox("Please select a soil type for this borehole.", MsgBoxStyle.Exclamation, "Missing Soil Type")
            rbSoilType1.Focus()
            Me.DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        tbNameText = tbName.Text.Trim

        'Check to see if this borehole already exists.
        If IsAddNew Then
            ' Names are compared trimmed and case-insensitively, so "bh-1" clashes with " BH-1 ".
            ' The edit path skips this check.
            For BoreholeCounter As Integer = 0 To ParentLocation.BoreholeCount - 1
                If ParentLocation.Borehole(BoreholeCounter).Name.Trim.ToUpper = tbNameText.ToUpper Then
                    MsgBox("Location " & ParentLocation.Name & " already has a borehole named " & tbNameText & "." & vbCrLf & _
                           "Please select a borehole name that is not already used.", MsgBoxStyle.OkOnly, _
                           "Duplicate Borehole Name")
                    tbName.Focus()
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    Exit Sub
                End If
            Next
        End If

        ' Index gets the count read before AddBorehole runs, so a new borehole takes the next
        ' position. For example, with 3 boreholes it gets 3. An edited borehole keeps its own.
        If IsAddNew Then EditBorehole.Index = ParentLocation.BoreholeCount
        EditBorehole.Location = ParentLocation
        EditBorehole.Name = tbNameText
        EditBorehole.Description = tbDescription.Text
        ' CInt rounds to the nearest even number on halves, so "2.5" stores 2 and "3.5" stores 4.
        EditBorehole.BHRadius = CInt(Val(tbRadius.Text))
        EditBorehole.BHTemperature = CInt(Val(tbTemperature.Text))
        EditBorehole.SoilType = SoilTypeIndex

        ' A new borehole is handed to its location, while an edited one writes its own stored
        ' information.
        If IsAddNew Then
            'Add the borehole to the parent location.
            ParentLocation.AddBorehole(EditBorehole)
        Else
            'Save the changes to the borehole.
            EditBorehole.WriteBoreholeInfo()
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub tbName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbName.KeyPress
        ' Typed keys are filtered. Backspace (8), the digits 0 to 9, ASCII letters, space, hyphen
        ' and underscore pass through, and any other key is discarded by setting Handled.
        Dim KeyPressed As Integer = Asc(e.KeyChar)
        If Not KeyPressed = 8 Then
            If (KeyPressed < 48 Or KeyPressed > 57) Then
                If (KeyPressed < 65 Or KeyPressed > 90) And (KeyPressed < 97 Or KeyPressed > 122) Then
                    If KeyPressed <> 32 And KeyPressed <> 45 And KeyPressed <> 95 Then
                        e.Handled = True
                    End If
                End If
            End If
        End If
    End Sub

End Class
