Option Strict On
Option Explicit On

Public Class FormAddEditLocation

    '*************************************************************************************************
    '* Data Members
    '*************************************************************************************************
    Public IsAddNew As Boolean
    ''' <summary>
    ''' The caller supplies this object, which is filled in on Save and set to Nothing on Cancel.
    ''' </summary>
    Public EditLocation As clsLocation

    '*************************************************************************************************
    '* This handles the activating of the form
    '* 
    '* It will set the focus to the name text-box
    '* 
    '* Parameters:
    '*   sender:   The control that detected the event
    '*   e:        Event Parameters
    '*************************************************************************************************
    Private Sub FormAddEditLocation_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Each time the form becomes active, typing resumes in the name box.
        tbName.Focus()
    End Sub

    '*************************************************************************************************
    '* This will handle the Got Focus event of the form
    '* It will show focus to the name text-box when the form gets focus
    '* 
    '* Parameters:
    '*   sender:   The control that detected the event
    '*   e:        Event Parameters
    '*************************************************************************************************
    Private Sub FormAddEditLocation_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus
        tbName.Focus()
    End Sub

    '*************************************************************************************************
    '* This will handle the loading of the Add/Edit Location form
    '*
    '* Parameters:
    '*   sender:   The control that detected the event
    '*   e:        Event Parameters
    '*************************************************************************************************
    Private Sub FormAddEditLocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' IsAddNew also decides on Save whether the location is added or written back.
        If IsAddNew = True Then
            Me.Text = "Add New Location"
            BtnSave.Text = "Create Location"
        Else
            Me.Text = "Edit Location "
            BtnSave.Text = "Update Location"
        End If
        ' EditLocation must be set before the form is shown; if it is Nothing, reading its Name
        ' here throws.
        tbName.Text = EditLocation.Name
        tbDescription.Text = EditLocation.Description
        tbName.Focus()
    End Sub

    '*************************************************************************************************
    '* This handles when the cancel button is clicked
    '*************************************************************************************************
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' After Cancel the caller finds EditLocation set to Nothing.
        EditLocation = Nothing
        Close()
    End Sub

    '*************************************************************************************************
    '* This handles when the save button is clicked
    '*************************************************************************************************
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim TempString As String

        ' A name made only of spaces counts as empty.
        If tbName.Text.Trim.Length < 1 Then
            MsgBox("Please enter a name for this location.", MsgBoxStyle.Exclamation, "Missing Location Name")
            tbName.Focus()
            ' Clearing DialogResult keeps the dialog open, because the Save button's DialogResult
            ' of OK would otherwise close it and report success with nothing saved.
            DialogResult = Windows.Forms.DialogResult.None
            Exit Sub
        End If

        ' The name is saved trimmed; the description is saved exactly as typed.
        TempString = tbName.Text.Trim  'grab the location name that was entered
        If IsAddNew = True Then
            '**************************************************
            '* Now check to see if there is already a location with this name 
            '* there can't be two locations with the same name
            '**************************************************
            For x = 0 To GlobalVars.Locations.LocationCount - 1
                ' Both sides are compared in upper case with the stored name trimmed, so "Lab 1"
                ' and " LAB 1 " count as the same name. This check runs only when adding.
                If GlobalVars.Locations.Location(x).Name.Trim.ToUpper = TempString.ToUpper Then
                    MsgBox("There is already a location named " & TempString & "." & vbCrLf & _
                           "Please select a location name that is not already used.", MsgBoxStyle.OkOnly, "Duplicate Location Name")
                    tbName.Focus()
                    ' The dialog stays open so another name can be entered, as in the empty-name
                    ' check above.
                    DialogResult = Windows.Forms.DialogResult.None
                    Exit Sub
                End If
            Next
        End If

        If IsAddNew = True Then EditLocation.Index = GlobalVars.Locations.LocationCount
        EditLocation.Name = TempString
        EditLocation.Description = tbDescription.Text

        If IsAddNew = True Then
            '**********************************************
            '* This is creating a new location
            '**********************************************
            GlobalVars.Locations.AddLocation(EditLocation)
        Else
            '**********************************************
            '* This is updating an existing location
            '**********************************************
            EditLocation.WriteLocationInfo()
        End If

        ' Set here rather than on the button: under Mono a button's OK closes the dialog even
        ' when a check above puts None back.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    '*************************************************************************************************
    '* This allows the only characters in the text box to be alpha-numeric and a few others
    '* It will changes all chacters to upper case
    '*************************************************************************************************
    Private Sub tbName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbName.KeyPress
        Dim KeyValue As Integer
        '*************************************************************************************************
        '* This will allow only the following characters into sn:
        '*   0 to 9
        '*   A to Z   (this will automatically become upper case)
        '*   underline  (_)
        '*   spaces
        '*   Dash/minus  (-)
        '*************************************************************************************************
        KeyValue = Asc(e.KeyChar)
        ' 8 is Backspace, 32 a space, 95 an underscore and 45 a dash; these pass through so the
        ' name can be edited and separated.
        If KeyValue <> 8 And Not (KeyValue = 32) And Not (KeyValue = 95) And Not (KeyValue = 45) Then
            ' Lower-case letters 97 to 122 are accepted here because the text box upper-cases them
            ' as they are typed.
            If (KeyValue < 97 Or KeyValue > 122) And (KeyValue < 65 Or KeyValue > 90) And (KeyValue < 48 Or KeyValue > 57) Then
                '*********************************************************************************
                '* When this is called, the key press will be effectively ignored ...
                '* not added into the input to the text box
                '*********************************************************************************
                e.Handled = True
            End If
        End If
    End Sub

End Class
