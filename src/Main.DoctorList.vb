' Main form that loads the patient list, enforces the demo and registration check on load, opens
' the settings dialogs from its menu links, and shows a doctor list as a popup. ShowDocList fills,
' selects, places and focuses that list. Enter or a double-click closes it, requires a selected
' patient, and passes the gender from the radio buttons to OpenTest_New. Escape just closes it.
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim u As New Utilities, r As Register, s As New Security
        ' Mono scales the menu bar with the font but not its absolute columns; as shares of the bar they keep every link inside it.
        For Each style As ColumnStyle In TableLayoutPanel2.ColumnStyles
            style.SizeType = SizeType.Percent
        Next
        Me.Text = Me.Text & " | " & u.GetLabName

        u.GetPatients(Me.listpatient)
        Me.lblaction.Text = "New"

        ' When the demo has expired, the user must register before continuing. A registered copy
        ' reloads the list and resets the action label, as on a normal start.
        If s.DemoExpired() = True Then
            If s.IsRegistered = False Then
                ' The form hides itself so only Register shows. ShowDialog blocks until that
                ' dialog closes.
                Me.Hide()
                r = New Register
                r.ShowDialog()
            Else
                u.GetPatients(Me.listpatient)
                Me.lblaction.Text = "New"
            End If
        End If

    End Sub

    Private Shared test As String = String.Empty

    Private Sub lbllab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbllab.Click
        Dim l As New Lab
        l.ShowDialog()
    End Sub

    Private Sub lbldoctors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbldoctors.Click
        Dim d As New Doctor
        d.ShowDialog()
    End Sub

    Private Sub lblshortcuts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblshortcuts.Click
        Dim s As New Shortcuts
        s.ShowDialog()
    End Sub

    Private Sub lblprintconfigure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblprintconfigure.Click
        Dim p As New PrintConfigure
        p.ShowDialog()
    End Sub

    Sub ShowDocList(ByVal x As Integer, ByVal y As Integer)
        Dim u As New Utilities
        listdoctors.Visible = True
        u.GetDoctors(listdoctors)

        ' Selecting the first doctor lets Enter act at once. With an empty list nothing is
        ' selected.
        If Me.listdoctors.Items.Count > 0 Then Me.listdoctors.SelectedIndex = 0

        Me.listdoctors.Location = New Point(x, y)
        ' Focus sends key presses to the list, so its KeyDown handler receives Enter and Escape.
        Me.listdoctors.Focus()
    End Sub

    Private Sub listdoctors_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listdoctors.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The popup closes before the patient check, so it stays closed even when that check
            ' aborts.
            Me.listdoctors.Visible = False
            If Me.listpatient.SelectedItem = Nothing Then
                MsgBox("Please select Patient", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Gender stays empty when neither radio button is checked and is passed on as is.
            Dim gender As String = String.Empty
            If Me.rbmale.Checked Then
                gender = "Male"
            ElseIf Me.rbfemale.Checked Then
                gender = "Female"
            End If

            OpenTest_New(gender)

        ElseIf e.KeyCode = Keys.Escape Then
            Me.listdoctors.Visible = False
            Exit Sub
        End If
    End Sub

    Private Sub listdoctors_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listdoctors.DoubleClick
        ' A double-click with no doctor selected is ignored and leaves the list open.
        If Me.listdoctors.SelectedItem = Nothing Then Exit Sub
        Me.listdoctors.Visible = False

        If Me.listpatient.SelectedItem = Nothing Then
            MsgBox("Please select Patient", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim gender As String = String.Empty
        If Me.rbmale.Checked Then
            gender = "Male"
        ElseIf Me.rbfemale.Checked Then
            gender = "Female"
        End If

        OpenTest_New(gender)
    End Sub


End Class
