Imports System.Data.OleDb
''' <summary>
''' Form for entering, editing, printing and moving one lab test report. lblaction holds "New" or
''' "Edit" and chooses the branch in most handlers. lbltestid, lblname, lbldoc and testdate carry
''' the report's key and header between methods. The testDetails grid holds the stored SrNo in
''' column 0, Parameter in column 1, Result in column 2 and Range in column 3.
''' </summary>
Public Class OtherTest
    ''' <summary>
    ''' Most methods reassign these shared con, cmd, dr and da fields; GetTests and GetParameters
    ''' declare locals of the same names instead.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' Only GetReportHead uses this report instance, to fill its ReportHead subreport.
    ''' </summary>
    Dim rpt As New Maleria_RPT

    Private Sub OtherTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In Edit mode the combo is left as OpenForEdit filled it, because GetTests clears the
        ' items and would drop the selected test.
        If lblaction.Text = "Edit" Then

            Exit Sub

        End If
        GetTests(cbtest)
    End Sub

    ''' <summary>
    ''' cb is filled from DefinedTestMaster in name order, but the Edit check below always acts on
    ''' cbtest, whichever combo was passed.
    ''' </summary>
    Public Sub GetTests(ByRef cb As ComboBox)
        cb.Items.Clear()
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)

        Dim cmd As New OleDbCommand("Select TestName from [DefinedTestMaster] order by TestName", con)
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    cb.Items.Add(dr(0).ToString)
                Loop
                dr.Close()
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Locking the combo in Edit mode keeps the test name fixed, since UpdateTestHistory and
        ' UpdateTransfer match stored rows by cbtest.SelectedItem.
        If lblaction.Text = "Edit" Then
            cbtest.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Builds a blank result sheet for a new report: one grid row per DefineTest row of the test,
    ''' in SrNo order. Parameter goes in column 1 and Range in column 3. Column 2 is left for the
    ''' user's results, and column 0 stays empty because no SrNo exists yet.
    ''' </summary>
    Public Sub GetParameters(ByVal testname As String)
        Dim i As Integer = 0
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Select Parameter,Range from [DefineTest] where TestName=@name order by SrNo", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        ' Rows are cleared first, so choosing another test replaces the sheet rather than
        ' appending to it.
        testDetails.Rows.Clear()
        Try
            con.Open()
            Dim dr As OleDbDataReader
            dr = cmd.ExecuteReader

            Do While dr.Read
                ' Inserting at the running index i appends rows in query order, so the grid keeps
                ' the SrNo ordering.
                testDetails.Rows.Insert(i)
                testDetails(1, i).Value = dr(0).ToString
                testDetails(3, i).Value = dr(1).ToString
                i = i + 1
            Loop
            dr.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub cbtest_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbtest.SelectedIndexChanged
        If cbtest.SelectedIndex <> -1 Then
            Dim u As New Utilities
            ' In Edit mode the report already has its id, so only the rate is fetched, through
            ' Utilities with the test id and patient name. In New mode a fresh id, the master rate
            ' and a blank parameter sheet are loaded.
            If lblaction.Text = "Edit" Then
                txtrate.Text = u.GetTestRate(cbtest.SelectedItem, lbltestid.Text, lblname.Text)
            Else
                lbltestid.Text = GetNextTestId(cbtest.SelectedItem).ToString
                txtrate.Text = GetTestRate(cbtest.SelectedItem)
                GetParameters(cbtest.SelectedItem)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ids are numbered per test name: the next id is one above the largest TestId stored for that
    ''' test, so two different tests can each hold id 1. Example: stored ids 3 and 7 for a test give
    ''' 8.
    ''' </summary>
    Public Function GetNextTestId(ByVal testname As String) As Long

        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        Dim nextid As String
        cmd = New OleDbCommand("Select Max(TestId) from [DefineTestParameterValue] where TestName=@testname", con)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            ' With no matching rows Max returns DBNull, whose ToString is an empty string. VB
            ' treats an empty string as equal to Nothing, so the first report of a test gets id 1.
            nextid = cmd.ExecuteScalar.ToString
            If nextid = Nothing Then
                GetNextTestId = 1
            Else
                GetNextTestId = CLng(nextid) + 1
            End If
            con.Close()
        Catch ex As Exception
            ' On any failure the function returns its default value of 0.
            con.Close()
            MsgBox(ex.ToString)

        End Try

    End Function

    ''' <summary>
    ''' Returns the rate stored in DefinedTestMaster as text, or "0" when the rate is empty or the
    ''' lookup fails.
    ''' </summary>
    Public Function GetTestRate(ByVal testname As String) As String
        Dim testrate As String = String.Empty
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("Select TestRate from [DefinedTestMaster] where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            testrate = cmd.ExecuteScalar.ToString
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Covers both a blank TestRate and a failed lookup, where testrate keeps its initial empty
        ' value.
        If testrate = "" Then
            testrate = "0"
        End If
        Return testrate
    End Function


    Private Sub btnclose_Click(sender As Object, e As EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(sender As Object, e As EventArgs) Handles btnsave.Click
        ' ResolveShortcuts runs before either save path, so the stored results hold the expanded
        ' text rather than the typed abbreviations.
        If cbtest.SelectedIndex <> -1 Then
            ResolveShortcuts(testDetails)
            If lblaction.Text = "New" Then
                ' History and bill rows are written only when every report row was saved; after a
                ' failure the form stays open.
                Dim done As Boolean = SaveReport()
                If done = True Then
                    SaveTestHistory()
                    Me.Close()
                End If

            ElseIf lblaction.Text = "Edit" Then
                Dim updated As Boolean = UpdateReport()
                If updated = True Then
                    UpdateTestHistory()
                    Me.Close()
                End If
            End If
        Else
            MsgBox("Please select Test!!", MsgBoxStyle.Information)
        End If


    End Sub

    'Shortcuts resolve
    Public Sub ResolveShortcuts(ByRef gv As DataGridView)
        ' Each non-empty Result cell in column 2 whose text equals a Shortcut key in the Shortcuts
        ' table is replaced by that key's Meaning. Text with no match stays as typed. One
        ' connection is reused, opened and closed for each cell that is looked up.
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)

        For Each row As DataGridViewRow In gv.Rows

            ' Convert.ToString turns Nothing and a cleared cell's DBNull into "", so empty result
            ' cells are skipped without a query.
            If Convert.ToString(row.Cells(2).Value) <> "" Then
                cmd = New OleDbCommand("Select Meaning from [Shortcuts] Where Shortcut=@short", con)
                cmd.Parameters.Add("@short", OleDbType.VarChar).Value = row.Cells(2).Value
                Try
                    con.Open()
                    dr = cmd.ExecuteReader
                    ' If several rows share the shortcut, the loop leaves the last Meaning read.
                    If dr.HasRows Then
                        Do While dr.Read
                            row.Cells(2).Value = dr(0).ToString
                        Loop
                    End If
                    con.Close()
                Catch ex As Exception
                    con.Close()
                    MsgBox(ex.ToString)
                End Try
            End If

        Next
    End Sub

    'save report
    Public Function SaveReport() As Boolean
        ' Inserts one DefineTestParameterValue row per grid row, each on its own connection, and
        ' returns False at the first failed insert. Rows inserted before the failure stay stored.
        Dim reportsaved As Boolean = True
        Dim u As New Utilities
        Dim param, range1, result As String
        For Each row As DataGridViewRow In testDetails.Rows

            Dim InsertReport As String = "Insert into [DefineTestParameterValue](TestName,TestId,TestDate,Parameter,Result,Range,PatientName,DocName)"
            InsertReport = InsertReport + "values (@testname,@testid,@testdate,@param,@result,@range,@pname,@docname)"
            con = New OleDbConnection(u.DBStr)
            cmd = New OleDbCommand(InsertReport, con)
            param = String.Empty
            result = String.Empty
            range1 = String.Empty
            If row.Cells(1).Value <> "" Then
                param = row.Cells(1).Value
            End If
            If Convert.ToString(row.Cells(2).Value) <> "" Then
                result = row.Cells(2).Value
            End If
            If row.Cells(3).Value <> "" Then
                range1 = row.Cells(3).Value
            End If
            ' OleDb binds parameters by position, not by name, so these Add calls must follow the
            ' placeholder order of the values list.
            cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
            ' lbltestid holds the id from GetNextTestId; every row of the report shares it along
            ' with the test name.
            cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
            cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
            cmd.Parameters.Add("@param", OleDbType.VarChar).Value = param
            cmd.Parameters.Add("@result", OleDbType.VarChar).Value = result
            cmd.Parameters.Add("@range", OleDbType.VarChar).Value = range1
            cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
            cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception
                reportsaved = False
                MsgBox(ex.ToString)
                con.Close()
                Exit For
            End Try

        Next

        Return reportsaved
    End Function

    ''' <summary>
    ''' Rewrites date, result, patient and doctor for each grid row, matched by the SrNo that
    ''' GetReportDetails put in column 0. Parameter and range text are not changed.
    ''' </summary>
    Public Function UpdateReport() As Boolean
        Dim reportsaved As Boolean = True
        Dim u As New Utilities
        For Each row As DataGridViewRow In testDetails.Rows
            Dim updatequery As String = "Update [DefineTestParameterValue] SET TestDate=@testdate,Result=@result,PatientName=@pname,DocName=@docname where SrNo=@srno"
            con = New OleDbConnection(u.DBStr)
            cmd = New OleDbCommand(updatequery, con)
            Dim result As String = String.Empty
            If Convert.ToString(row.Cells(2).Value) <> "" Then
                result = row.Cells(2).Value
            End If

            cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
            cmd.Parameters.Add("@result", OleDbType.VarChar).Value = result
            cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
            cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
            ' SrNo is added last because it is the last placeholder in the query.
            cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(row.Cells(0).Value)
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception
                reportsaved = False
                MsgBox(ex.ToString)
                con.Close()
                Exit For
            End Try
        Next
        Return reportsaved
    End Function

    ''' <summary>
    ''' Adds one TestHistory row for the report, including the lab number shown in txtlabno. It then
    ''' records the bill entry through Utilities with the current rate, whether or not the history
    ''' insert succeeded.
    ''' </summary>
    Public Sub SaveTestHistory()
        Dim InsertReport As String
        Dim u As New Utilities
        'saveing history for particular test
        InsertReport = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(InsertReport, con)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lbldoc.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        'saving history for the bill
        u.SaveTestBillHistory(cbtest.SelectedItem, lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)


    End Sub

    ''' <summary>
    ''' Finds the history row by patient, test id and test name and rewrites its date and lab
    ''' number, then updates the bill entry through Utilities.
    ''' </summary>
    Public Sub UpdateTestHistory()

        Dim updatequery As String
        Dim u As New Utilities
        ' The match uses lblname, so the history row must already carry the current patient;
        ' UpdateTransfer keeps the two in step when a report is moved.
        updatequery = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(updatequery, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        u.UpdateTestBillHistory(cbtest.SelectedItem, lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)

    End Sub

    ''' <summary>
    ''' Switches the form to Edit before filling the combo. As a result, GetTests locks cbtest, and
    ''' the selection set by GetReportDetails takes the Edit branch of cbtest_SelectedIndexChanged,
    ''' which fetches only the rate instead of issuing a new id.
    ''' </summary>
    Public Sub OpenForEdit(ByVal testid As String, ByVal patientname As String, ByVal testname As String)
        Dim u As New Utilities

        lblaction.Text = "Edit"

        'fill test combo with details
        GetTests(cbtest)

        lbltestid.Text = testid
        lblname.Text = patientname
        ' Gender is looked up by patient name only.
        lblgender.Text = u.GetPatientGender(patientname)
        GetReportDetails(testid, testname, patientname)


    End Sub

    ''' <summary>
    ''' Loads the stored rows of one report into the grid. The code reads index 0 as SrNo, 3 as
    ''' TestDate, 4 as Parameter, 5 as Result, 6 as Range and 8 as DocName.
    ''' </summary>
    Public Sub GetReportDetails(ByVal testid As String, ByVal testname As String, ByVal patientname As String)

        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("Select * from [DefineTestParameterValue] Where TestId=@id and TestName=@testname order by SrNo", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testname
        ' Setting the selected item raises cbtest_SelectedIndexChanged, which in Edit mode fills
        ' txtrate.
        cbtest.SelectedItem = testname
        lbltestid.Text = testid
        lblname.Text = patientname

        Dim i As Integer = 0
        testDetails.Rows.Clear()
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    testDetails.Rows.Insert(i)
                    testDetails(0, i).Value = dr(0).ToString
                    ' SaveReport and UpdateReport write the same date and doctor on every row of a
                    ' report, so each row overwrites these with equal values and the last one read
                    ' stays.
                    testdate.Value = dr(3)
                    testDetails(1, i).Value = dr(4).ToString
                    testDetails(2, i).Value = dr(5).ToString
                    testDetails(3, i).Value = dr(6).ToString
                    lbldoc.Text = dr(8).ToString
                    i = i + 1

                Loop
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only a new report gets a lab number derived from the date; in Edit mode, changing the date
    ''' leaves txtlabno as it is.
    ''' </summary>
    Private Sub testdate_ValueChanged(sender As Object, e As EventArgs) Handles testdate.ValueChanged
        If lblaction.Text = "New" Then
            Dim u As New Utilities
            txtlabno.Text = u.NewLabNo(testdate.Text)
        End If
    End Sub

    Private Sub btnsaveprint_Click(sender As Object, e As EventArgs) Handles btnsaveprint.Click

        ' Same save flow as btnsave_Click, except that the report is printed after the history is
        ' written and before the form closes, so the print reads the rows just stored.
        If cbtest.SelectedIndex <> -1 Then
            ResolveShortcuts(testDetails)
            If lblaction.Text = "New" Then
                Dim saved As Boolean = SaveReport()
                If saved = True Then
                    SaveTestHistory()
                    'Call print
                    PrintReport(CLng(lbltestid.Text), lblname.Text, cbtest.SelectedItem)
                    Me.Close()

                End If

            ElseIf lblaction.Text = "Edit" Then
                Dim updated As Boolean = UpdateReport()
                If updated = True Then
                    UpdateTestHistory()
                    'call print

                    PrintReport(CLng(lbltestid.Text), lblname.Text, cbtest.SelectedItem)
                    Me.Close()

                End If
            End If
        Else
            MsgBox("Please select Test!!", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Prints the report for one test id and name. It optionally prints a receipt first, then loads
    ''' the Lab table as the report's data source, then joins the stored rows into multi-line text
    ''' parameters.
    ''' </summary>
    Public Sub PrintReport(ByVal testid As Long, ByVal patient As String, ByVal testname As String)
        Dim testdate As Date
        Dim patientname As String
        Dim docname As String
        Dim orpt As New OtherReport

        Dim reader As OleDbDataReader

        Dim ds As DataSet1
        Dim param_dr, result_dr, range_dr As String
        Dim Shortline As String = "--------------------------------------------------------------"
        Dim shortline_union As String = "------------------------------------"
        Dim newline As String = Environment.NewLine
        Dim u As New Utilities
        'get test name
        Dim ttl As CrystalDecisions.CrystalReports.Engine.TextObject
        ttl = orpt.ReportDefinition.ReportObjects("txttitle")
        ttl.Text = testname
        ' The receipt is printed through Utilities only if the user answers Yes; the report itself
        ' prints either way.
        If MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            u.PrintReceipt(patient, CStr(testid), testname, Nothing)
        End If
        param_dr = String.Empty
        result_dr = String.Empty
        range_dr = String.Empty
        patientname = String.Empty
        docname = String.Empty

        ds = New DataSet1

        con = New OleDbConnection(u.DBStr)

        Try
            da = New OleDbDataAdapter("Select * from [Lab]", con)
            con.Open()
            da.Fill(ds, "Lab")
            orpt.SetDataSource(ds)
            orpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            orpt.VerifyDatabase()
            orpt.Refresh()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try


        ' The join with Patient keeps only rows whose patient name exists in the Patient table;
        ' rows under other names are left out of the printout.
        cmd = New OleDbCommand("SELECT d.Parameter,d.Result,d.Range,d.TestDate,d.PatientName,d.DocName FROM DefineTestParameterValue d, Patient p where d.PatientName=p.PatientName and d.TestId=@testid and d.TestName=@testname order by d.SrNo", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            reader = cmd.ExecuteReader
            Do While reader.Read
                ' Each value is followed by a newline and a separator line, so the three columns
                ' line up row by row; Result uses the shorter separator. Example: rows A and B
                ' give param_dr as "A", newline, separator, newline, "B", newline, separator,
                ' newline.
                param_dr = param_dr + reader(0).ToString + newline + Shortline + newline
                result_dr = result_dr + reader(1).ToString + newline + shortline_union + newline
                range_dr = range_dr + reader(2).ToString + newline + Shortline + newline
                ' Date, patient and doctor come from the last row read. With no rows, testdate
                ' keeps its default Date value and both names stay empty.
                testdate = CDate(reader(3).ToString)
                patientname = reader(4).ToString
                docname = reader(5).ToString
            Loop
            reader.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

        orpt.SetParameterValue("Parameter", param_dr)
        orpt.SetParameterValue("Result", result_dr)
        orpt.SetParameterValue("Range", range_dr)
        orpt.SetParameterValue("PName", patientname)
        orpt.SetParameterValue("Testdate", testdate.Date.ToShortDateString)
        ' Gender uses the patient argument, not the name read from the rows.
        orpt.SetParameterValue("Gender", u.GetPatientGender(patient))
        orpt.SetParameterValue("LabNo", u.GetLabNo(CStr(testid), testname, testdate))
        orpt.SetParameterValue("DocName", docname)
        orpt.SetParameterValue("Note", GetNote(testname))


        ' Prints one uncollated copy; start and end page 0 print every page.
        orpt.PrintToPrinter(1, False, 0, 0)

    End Sub

    ''' <summary>
    ''' Loads the Lab table into the ReportHead subreport of rpt.
    ''' </summary>
    Public Sub GetReportHead()
        Dim dsh As New DataSet1
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(dsh, "Lab")
            rpt.OpenSubreport("ReportHead.rpt").SetDataSource(dsh)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the test's Note from DefinedTestMaster. If names repeat, the last note read wins;
    ''' with no match or a failed query it returns an empty string.
    ''' </summary>
    Public Function GetNote(ByVal testname As String) As String
        Dim note As String = String.Empty
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("Select Note from [DefinedTestMaster] Where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                Do While dr.Read
                    note = dr(0).ToString
                Loop
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return note
    End Function

    ''' <summary>
    ''' Opens the transfer panel with the patient and doctor lists preselected to the report's
    ''' current ones, and copies its id and date into the panel's controls.
    ''' </summary>
    Private Sub btntransfer_Click(sender As Object, e As EventArgs) Handles btntransfer.Click
        Dim u As New Utilities
        paneltransfer.Visible = True
        u.GetPatients(listpatient)
        u.GetDoctors(listdoctors)
        'select IP
        listpatient.SelectedItem = lblname.Text
        listdoctors.SelectedItem = lbldoc.Text
        lbltestidtr.Text = lbltestid.Text
        testdatetr.Text = testdate.Text
    End Sub

    Private Sub btncancel_Click(sender As Object, e As EventArgs) Handles btncancel.Click
        paneltransfer.Visible = False
    End Sub

    ''' <summary>
    ''' In Edit mode, UpdateTransfer moves the stored rows, then the form reloads the report under
    ''' the newly selected patient.
    ''' </summary>
    Private Sub btndone_Click(sender As Object, e As EventArgs) Handles btndone.Click
        ' A new report has no rows to move yet: it takes the chosen patient, doctor and date, and
        ' Save inserts it under them.
        If lblaction.Text = "New" Then
            lblname.Text = listpatient.SelectedItem
            ' Gender follows the newly chosen patient so the header matches the new name.
            lblgender.Text = New Utilities().GetPatientGender(lblname.Text)
            lbldoc.Text = listdoctors.SelectedItem
            testdate.Value = testdatetr.Value
            paneltransfer.Visible = False
            Exit Sub
        End If
        UpdateTransfer()
        ' OpenForEdit also resets lblname and the gender label, so the form shows the moved
        ' report.
        OpenForEdit(lbltestidtr.Text, listpatient.SelectedItem, cbtest.SelectedItem)
    End Sub

    ''' <summary>
    ''' Moves a report to another patient, doctor and date in three tables in turn: parameter
    ''' values, test history and bill history. Each update runs even if an earlier one failed, and
    ''' each one that succeeds hides the panel.
    ''' </summary>
    Public Sub UpdateTransfer()
        Dim query As String
        Dim u As New Utilities
        ' Rows are matched by test id and test name alone, so every row of that report is moved,
        ' whatever patient it had before.
        query = "Update [DefineTestParameterValue] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False

        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()

        End Try

        'update history

        query = "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False

        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()

        End Try

        'update bill history

        query = "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = cbtest.SelectedItem
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False

        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()

        End Try

    End Sub

End Class
