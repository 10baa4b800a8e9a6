' Manages patients on the main form: it lists, adds, edits and removes rows in the Patient table
' and shows each patient's tests from TestHistory, all through OleDb. Selecting a patient loads
' its details and history, and the patient panel is enabled only while adding or editing.
' lblaction ("New" or "Edit") tells the save handler which query to run, and lblname keeps the
' original name as the update key. History entries are stored as "TestId|TestName|date" strings,
' which OpenReport and PrintReport split again to set the shared test field before opening or
' printing a test form. GetPatientHistory, SavePatient, UpdatePatient and RemovePatient each build
' a new connection and command in the shared con and cmd fields.
Imports System.Data.OleDb
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds listhistory for one patient, newest test first, with one "TestId|TestName|date"
    ''' entry per TestHistory row. OpenReport and PrintReport rely on this pipe-separated layout.
    ''' </summary>
    Public Sub GetPatientHistory(ByVal name As String)
        listhistory.Items.Clear()
        Dim rdr As OleDbDataReader
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        ' The selected columns are read by position below: 0 is TestName, 1 is TestId and 2 is
        ' TestDate.
        cmd = New OleDbCommand("Select TestName, TestId, TestDate from [TestHistory] where PatientName=@name order by TestDate Desc", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            rdr = cmd.ExecuteReader
            While (rdr.Read)
                ' When the date text ends in AM or PM, only the part before its first space is
                ' kept, so the time is dropped. For example, "3/14/2021 10:00:00 AM" becomes
                ' "3/14/2021". Any other text is shown unchanged.
                If rdr(2).ToString.Substring(rdr(2).ToString.Length - 2, 2) = "AM" Or rdr(2).ToString.Substring(rdr(2).ToString.Length - 2, 2) = "PM" Then
                    listhistory.Items.Add(rdr(1).ToString + "|" + rdr(0).ToString + "|" + rdr(2).ToString.Substring(0, rdr(2).ToString.IndexOf(" ")))
                Else
                    listhistory.Items.Add(rdr(1).ToString + "|" + rdr(0).ToString + "|" + rdr(2).ToString)
                End If
            End While
            rdr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' A selected patient switches the form to viewing mode (panel disabled), then loads the
    ''' details and the test history for that name.
    ''' </summary>
    Private Sub listpatient_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listpatient.SelectedIndexChanged
        If listpatient.SelectedItem = Nothing Then

        Else
            listdoctors.Visible = False
            panelpatient.Enabled = False
            txtname.Enabled = True
            GetPatientDetails(listpatient.SelectedItem)
            GetPatientHistory(listpatient.SelectedItem)
        End If

        ' With no selection, for example after Escape in the list, the history of the previous
        ' patient is cleared.
        If listpatient.SelectedIndex = -1 Then
            listhistory.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Resets the panel to a blank "New" entry with Male preselected and no blood group. The save,
    ''' Escape and edit-complete paths also call it to clear the form.
    ''' </summary>
    Private Sub btnaddpatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddpatient.Click
        panelpatient.Enabled = True
        txtname.Text = Nothing
        rbmale.Checked = True
        rbfemale.Checked = False
        txtaddress.Text = Nothing
        txtcontact.Text = Nothing
        cbbloodgroup.SelectedIndex = -1
        txtname.Focus()
        lblaction.Text = "New"
    End Sub
  
    ''' <summary>
    ''' lblname keeps the name as it was before editing, because UpdatePatient uses it in its WHERE
    ''' clause. This lets the name itself be changed.
    ''' </summary>
    Private Sub btneditpatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btneditpatient.Click
        panelpatient.Enabled = True
        lblname.Text = listpatient.SelectedItem
        txtname.Text = listpatient.SelectedItem
        txtname.Focus()
        lblaction.Text = "Edit"
    End Sub

    ''' <summary>
    ''' Validates the form, then inserts or updates according to lblaction, reloads the patient list
    ''' and clears the form.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim u As New Utilities
        If IsPageValid() Then
            Dim name As String
            ' The name is captured first because btnaddpatient_Click empties txtname before the
            ' reselect at the end.
            name = txtname.Text
            If lblaction.Text = "New" Then
                SavePatient()
                u.GetPatients(listpatient)
                btnaddpatient_Click(sender, e)
            ElseIf lblaction.Text = "Edit" Then
                UpdatePatient()
                ' A failed update leaves the panel enabled, and the typed values stay in Edit mode
                ' for another try.
                If panelpatient.Enabled Then Exit Sub
                u.GetPatients(listpatient)
                btnaddpatient_Click(sender, e)
            End If
            ' Reselecting the saved name in the reloaded list raises SelectedIndexChanged when the
            ' selection changes, which loads that patient's details and history again.
            listpatient.SelectedItem = name
        End If
    End Sub
    ''' <summary>
    ''' Checks the name, the address and the blood group in that order. Only the first missing value
    ''' is reported. The contact number is optional.
    ''' </summary>
    Public Function IsPageValid() As Boolean
        If txtname.Text = Nothing Then
            MsgBox("Please insert Patient's Name", MsgBoxStyle.Information)
            Return False
        End If
        If txtaddress.Text = "" Then
            MsgBox("Please insert Patient's Address", MsgBoxStyle.Information)
            Return False
        End If
        If cbbloodgroup.SelectedIndex = -1 Then
            MsgBox("Please Choose Patient's Blood Group", MsgBoxStyle.Information)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Inserts the patient from the current panel values. Gender is taken from whichever radio
    ''' button is checked.
    ''' </summary>
    Public Sub SavePatient()
        Dim u As New Utilities
        Dim strquery As String
        strquery = "Insert into [Patient](PatientName,Gender,Address,ContactNo,BloodGroup) values(@name,@gender,@address,@contact,@blood)"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(strquery, con)
        ' OleDb binds parameters by position rather than by name, so they are added in the same
        ' order as the placeholders in the query.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        If rbmale.Checked Then
            cmd.Parameters.Add("@gender", OleDbType.VarChar).Value = "Male"
        ElseIf rbfemale.Checked Then
            cmd.Parameters.Add("@gender", OleDbType.VarChar).Value = "Female"
        End If
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@contact", OleDbType.VarChar).Value = txtcontact.Text
        cmd.Parameters.Add("@blood", OleDbType.VarChar).Value = cbbloodgroup.SelectedItem
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' A duplicate patient name is recognised only by the exact text of the database
            ' engine's error message. Any other text, including a reworded one, leads to the
            ' generic dialog with the whole exception.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.  Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Patient Name already exists", MsgBoxStyle.Information)
                txtname.Focus()
            Else
                MsgBox(ex.ToString)
            End If
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Updates the patient whose stored name equals lblname, writing every field from the panel,
    ''' including a possibly new name.
    ''' </summary>
    Public Sub UpdatePatient()
        Dim u As New Utilities
        Dim strquery As String
        strquery = "Update [Patient] SET PatientName=@name, Gender=@gender, Address=@address, ContactNo=@contact, BloodGroup=@blood where PatientName=@pname"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(strquery, con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txtname.Text
        If rbmale.Checked Then
            cmd.Parameters.Add("@gender", OleDbType.VarChar).Value = "Male"
        ElseIf rbfemale.Checked Then
            cmd.Parameters.Add("@gender", OleDbType.VarChar).Value = "Female"
        End If
        cmd.Parameters.Add("@address", OleDbType.VarChar).Value = txtaddress.Text
        cmd.Parameters.Add("@contact", OleDbType.VarChar).Value = txtcontact.Text
        cmd.Parameters.Add("@blood", OleDbType.VarChar).Value = cbbloodgroup.SelectedItem
        ' @pname is added last because it is the final placeholder, in the WHERE clause.
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' Disabling the panel here is the signal btnsave_Click reads to tell a successful edit
            ' from a failed one.
            panelpatient.Enabled = False
            txtname.Enabled = True
        Catch ex As Exception
            ' The duplicate-name check matches the error message text exactly, as in SavePatient.
            ' Here the panel stays enabled on failure.
            If ex.Message = "The changes you requested to the table were not successful because they would create duplicate values in the index, primary key, or relationship.  Change the data in the field or fields that contain duplicate data, remove the index, or redefine the index to permit duplicate entries and try again." Then
                MsgBox("Patient Name already exists", MsgBoxStyle.Information)
                txtname.Focus()
            Else
                MsgBox(ex.ToString)
            End If
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Deletes every Patient row with the given name. It does not touch listpatient or TestHistory.
    ''' </summary>
    Public Sub RemovePatient(ByVal name As String)
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("Delete from [Patient] Where PatientName=@pname", con)
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = name
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The Down arrow moves from the name box into the patient list. Selecting index 0 loads the
    ''' first patient through SelectedIndexChanged.
    ''' </summary>
    Private Sub txtname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtname.KeyDown
        If e.KeyCode = Keys.Down Then
            If listpatient.Items.Count > 0 Then
                listpatient.SelectedIndex = 0
                listpatient.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Escape clears the selection, so the history is emptied through SelectedIndexChanged, then
    ''' puts the panel back into blank "New" mode.
    ''' </summary>
    Private Sub listpatient_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listpatient.KeyDown
        If e.KeyCode = Keys.Escape Then
            listpatient.SelectedIndex = -1
            btnaddpatient_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Opens the double-clicked history entry in its test form. listdoctors is hidden first so it
    ''' does not cover the form.
    ''' </summary>
    Private Sub listhistory_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles listhistory.DoubleClick
        If listhistory.SelectedItem = Nothing Then Exit Sub
        listdoctors.Visible = False
        OpenReport(listhistory.SelectedItem, listpatient.SelectedItem)
    End Sub

    ''' <summary>
    ''' Enter opens the selected report. Delete removes it after a Yes/No confirmation and then
    ''' reloads the history so the list matches the database.
    ''' </summary>
    Private Sub listhistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles listhistory.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not listhistory.SelectedItem = Nothing Then
                OpenReport(listhistory.SelectedItem, listpatient.SelectedItem)
            End If
        ElseIf e.KeyCode = Keys.Delete Then
            If listhistory.SelectedItem = Nothing Then Exit Sub
            If MessageBox.Show("Do you really want to remove this report", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Removetest(listhistory.SelectedItem)
                GetPatientHistory(listpatient.SelectedItem)
            Else
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' Splits a history entry back into its three fields by working from the lengths of the parts
    ''' already taken. For example, "42|CBC|3/14/2021" (16 chars) gives testid 42, then Substring(3,
    ''' 16-2-1=13) = "CBC|3/14/2021", testname "CBC", then Substring(4, 13-3-1=9) = "3/14/2021".
    ''' </summary>
    Public Sub OpenReport(ByVal str As String, ByVal patient As String)
        Dim u As New Utilities

        Dim testid As Long
        ' The text before the first pipe is converted to Long by implicit conversion, so a
        ' non-numeric id throws here.
        testid = str.Substring(0, str.IndexOf("|"))
        str = str.Substring(str.IndexOf("|") + 1, str.Length - testid.ToString.Length - 1)
        Dim testname As String
        testname = str.Substring(0, str.IndexOf("|"))
        Dim testdate As String
        testdate = str.Substring(str.IndexOf("|") + 1, str.Length - testname.Length - 1)
        ' test must be set before OpenTest_Edit runs, because that method chooses a form from this
        ' field rather than from its parameters.
        test = u.GetTestNo(testname)
        OpenTest_Edit(testid, listpatient.SelectedItem, testdate, testname)
    End Sub

    ''' <summary>
    ''' Chooses the test-specific form from the shared test field. Each form gets its lab number
    ''' from GetLabNo, loads the stored results through OpenForEdit, and is shown modally, so this
    ''' call waits until the form closes. A test value not listed here opens no form.
    ''' </summary>
    Public Sub OpenTest_Edit(ByVal testid As String, ByVal patientname As String, ByVal testdate As DateTime, ByVal testname As String)
        Dim u As New Utilities
        ' testdate arrives as the trimmed date text from the history entry and is converted to
        ' DateTime on the call from OpenReport.
        Select Case test
            Case "test1"
                Dim form As New BloodUrine
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test2"
                Dim form As New Blood
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test3"
                Dim form As New Urine
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test4"
                Dim form As New CSF
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test5"
                Dim form As New Semen
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test6"
                Dim form As New SerumLipid
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test7"
                Dim form As New GlucoseTest
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test8"
                Dim form As New Faeces
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test9"
                Dim form As New Prothrombin
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test10"
                Dim form As New Electrolyte
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test11"
                Dim form As New Maleria
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test12"
                Dim form As New Australia
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test13"
                Dim form As New RATest
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test14"
                Dim form As New VDTest
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test15"
                Dim form As New UrineforHCG
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test16"
                Dim form As New HIV
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test17"
                Dim form As New Tuberculin
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test18"
                Dim form As New AntiStreptolysin
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test19"
                Dim form As New Glycosylated
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test20"
                Dim form As New Fluid
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test21"
                Dim form As New Biochemical
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test22"
                Dim form As New CBC
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test23"
                Dim form As New Haemoglobin
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test24"
                Dim form As New SickleCells
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test25"
                Dim form As New ESR
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test27"
                Dim form As New Dengue
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test28"
                Dim form As New UrineProtein
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test29"
                Dim form As New TFT
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test30"
                Dim form As New ASR
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            Case "test31"
                Dim form As New CustomizedTest
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname)
                form.ShowDialog()
            ' The empty-string case is the only one that uses OtherTest and the only one that also
            ' passes testname to OpenForEdit.
            Case ""
                Dim form As New OtherTest
                form.txtlabno.Text = u.GetLabNo(testid, testname, testdate)
                form.OpenForEdit(testid, patientname, testname)
                form.ShowDialog()
        End Select
    End Sub
    ''' <summary>
    ''' Reloads the selected patient's history, for example after a test form has changed data. It
    ''' does nothing when no patient is selected.
    ''' </summary>
    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click
        If listpatient.SelectedItem = Nothing Then Exit Sub
        GetPatientHistory(listpatient.SelectedItem)
    End Sub

    ''' <summary>
    ''' Prints the selected history entry for the currently selected patient.
    ''' </summary>
    Private Sub btnprintreport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintreport.Click
        If listhistory.SelectedItem = Nothing Then Exit Sub
        PrintReport(listhistory.SelectedItem, listpatient.SelectedItem)
    End Sub
    ''' <summary>
    ''' Uses the same length-based split as OpenReport but stops after the test name, since printing
    ''' needs no date. For example, "7|ESR|1/2/2020" gives testid 7 and testname "ESR".
    ''' </summary>
    Public Sub PrintReport(ByVal str As String, ByVal patient As String)
        Dim u As New Utilities
        Dim testid As Long
        testid = str.Substring(0, str.IndexOf("|"))
        str = str.Substring(str.IndexOf("|") + 1, str.Length - testid.ToString.Length - 1)
        Dim testname As String
        testname = str.Substring(0, str.IndexOf("|"))
        ' As in OpenReport, test is set before PrintTest is called.
        test = u.GetTestNo(testname)
        PrintTest(testid, patient, testname)
    End Sub
End Class
