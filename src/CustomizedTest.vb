' A Windows Forms editor for one "Customized Test" lab report, stored in an OLE DB database. The
' text of lblaction selects the mode. "New" inserts a report row, then a TestHistory row and the
' bill history through Utilities; "Edit", set by OpenForEdit, updates those rows by TestId.
' Results longer than 250 characters are split across Result1 and Result2 and joined again when
' read back. The transfer panel moves a report to another patient, doctor and date in three
' tables, and PrintReport fills a Crystal Reports report from the saved row and prints it.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Public Class CustomizedTest
    ''' <summary>
    ''' Each database method assigns fresh objects to these shared fields, so they only ever hold
    ''' the most recent connection, command or reader, and no state carries from one call to the
    ''' next.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load expects lblaction to hold "Edit" already for an existing report, which OpenForEdit
    ''' sets; any other value takes the new-report branch, which assigns the next test id and the
    ''' default rate.
    ''' </summary>
    Private Sub CustomizedTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ut As New Utilities
        If lblaction.Text = "Edit" Then
            txtrate.Text = ut.GetTestRate("Customized Test", lbltestid.Text, lblname.Text)
        Else
            lbltestid.Text = ut.GetNextTestId(ut.GetTableName("Customized Test")).ToString
            txtrate.Text = ut.GetTestRate("Customized Test")
        End If
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim ut As New Utilities
        ' This runs before the mode branch, so both the insert and the update store txtresult as
        ' ResolveShortcuts leaves it.
        ut.ResolveShortcuts(Me.txtresult)
        Dim success As Boolean
        ' History rows are written only after the report write returns True, and the form stays
        ' open on failure so the user can retry; a mode other than "New" or "Edit" does nothing.
        If lblaction.Text = "New" Then
            success = SaveReport()
            If success = True Then
                SaveTestHistory()
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            success = UpdateReport()
            If success = True Then
                UpdateTestHistory()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False after showing the exception when the insert fails, so callers skip the history
    ''' writes.
    ''' </summary>
    Public Function SaveReport() As Boolean
        Dim success As Boolean = True

        Dim ut As New Utilities
        Dim strQry As String = "Insert into [CustomizedTest](TestId,TestName,TestDate,TestTitle,Result1,Result2,PatientName,DocName) "
        strQry += "values (@testid,@testname,@testdate,@title,@result1,@result2,@pname,@docname)"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        ' OLE DB binds parameters by position, not by name, so they must be added in the same
        ' order as the placeholders in the query text.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@title", OleDbType.VarChar).Value = txttitle.Text
        ' For example, a 600-character result puts characters 0 to 249 in Result1 and the other
        ' 350 in Result2; a result of exactly 250 characters goes wholly into Result1 with an
        ' empty Result2.
        If txtresult.Text.Length > 250 Then
            Dim str1 As String = txtresult.Text.Substring(0, 250)
            Dim str2 As String = txtresult.Text.Substring(250, txtresult.Text.Length - 250)
            cmd.Parameters.Add("@result1", OleDbType.VarChar).Value = str1
            cmd.Parameters.Add("@result2", OleDbType.VarChar).Value = str2
        Else
            cmd.Parameters.Add("@result1", OleDbType.VarChar).Value = txtresult.Text
            cmd.Parameters.Add("@result2", OleDbType.VarChar).Value = ""
        End If
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            success = False
            MsgBox(ex.ToString)
            con.Close()
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Rewrites the report row that matches both TestId and the fixed test name, using the same
    ''' 250-character split as SaveReport.
    ''' </summary>
    Public Function UpdateReport() As Boolean
        Dim success As Boolean = True

        Dim ut As New Utilities
        Dim strQry As String = "Update [CustomizedTest] SET TestDate=@testdate,TestTitle=@title,Result1=@result1,Result2=@result2,PatientName=@pname,DocName=@docname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@title", OleDbType.VarChar).Value = txttitle.Text
        If txtresult.Text.Length > 250 Then
            Dim str1 As String = txtresult.Text.Substring(0, 250)
            Dim str2 As String = txtresult.Text.Substring(250, txtresult.Text.Length - 250)
            cmd.Parameters.Add("@result1", OleDbType.VarChar).Value = str1
            cmd.Parameters.Add("@result2", OleDbType.VarChar).Value = str2
        Else
            cmd.Parameters.Add("@result1", OleDbType.VarChar).Value = txtresult.Text
            cmd.Parameters.Add("@result2", OleDbType.VarChar).Value = ""
        End If
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        ' The id and name come last because their placeholders are last in the WHERE clause, and
        ' the binding is positional.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            success = False
            MsgBox(ex.ToString)
            con.Close()
        End Try
        Return success
    End Function

    ''' <summary>
    ''' Failures are shown but not returned, and the bill history below is saved whether or not the
    ''' TestHistory insert succeeded.
    ''' </summary>
    Public Sub SaveTestHistory()
        Dim ut As New Utilities
        Dim strQry As String = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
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
        ut.SaveTestBillHistory("Customized Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
    End Sub

    ''' <summary>
    ''' The match also includes PatientName, so the TestHistory row must still carry lblname's
    ''' patient; a transfer keeps the two in step by updating both tables.
    ''' </summary>
    Public Sub UpdateTestHistory()
        Dim ut As New Utilities
        Dim strQry As String = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
        ut.UpdateTestBillHistory("Customized Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
    End Sub

    ''' <summary>
    ''' Fills the id and patient first, loads the stored fields, and only then marks the form as
    ''' Edit. btndone also calls it after a transfer to reload the moved report.
    ''' </summary>
    Public Sub OpenForEdit(ByVal testid As String, ByVal patientname As String)
        Dim ut As New Utilities
        lbltestid.Text = testid
        lblname.Text = patientname
        lblgender.Text = ut.GetPatientGender(patientname)
        GetReportDetails(testid)
        lblaction.Text = "Edit"
    End Sub

    ''' <summary>
    ''' Matches on TestId alone and reads columns by position: 0 id, 2 date, 3 title, 4 and 5 the
    ''' two result halves joined back together, 6 patient and 7 doctor. This relies on the table's
    ''' column order, the same order as SaveReport's insert. If several rows match, the last one
    ''' read wins; if none match, the controls keep their values.
    ''' </summary>
    Public Sub GetReportDetails(ByVal testid As String)
        Dim ut As New Utilities
        Dim strQry As String = "Select * from [CustomizedTest] Where TestId=@id"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        Try
            con.Open()
            dr = cmd.ExecuteReader()
            If dr.HasRows = True Then
                Do While dr.Read
                    lbltestid.Text = dr(0).ToString
                    testdate.Value = dr(2)
                    txttitle.Text = dr(3).ToString
                    txtresult.Text = dr(4).ToString & dr(5).ToString
                    lblname.Text = dr(6).ToString
                    lbldoc.Text = dr(7).ToString
                Loop
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnsave, but it prints between the history write and closing. PrintReport reads
    ''' the row back from the database, so it prints what was stored.
    ''' </summary>
    Private Sub btnsaveprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprint.Click
        Dim ut As New Utilities
        ut.ResolveShortcuts(Me.txtresult)
        Dim success As Boolean
        If lblaction.Text = "New" Then
            success = SaveReport()
            If success = True Then
                SaveTestHistory()
                PrintReport(CLng(lbltestid.Text), lblname.Text)
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            success = UpdateReport()
            If success = True Then
                UpdateTestHistory()
                PrintReport(CLng(lbltestid.Text), lblname.Text)
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills both lists, preselects the report's current patient and doctor, and copies the id and
    ''' date into the panel's own controls, which btndone and UpdateTransfer then read.
    ''' </summary>
    Private Sub btntransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransfer.Click
        Dim ut As New Utilities
        paneltransfer.Visible = True
        ut.GetPatients(Me.listpatient)
        ut.GetDoctors(Me.listdoctors)
        Me.listpatient.SelectedItem = lblname.Text
        Me.listdoctors.SelectedItem = lbldoc.Text
        Me.lbltestidtr.Text = lbltestid.Text
        Me.testdatetr.Text = testdate.Text
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        paneltransfer.Visible = False
    End Sub

    Private Sub btndone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndone.Click
        ' A new report has no rows to move yet: it takes the chosen patient, doctor and date, and
        ' Save inserts it under them.
        If lblaction.Text = "New" Then
            lblname.Text = CStr(listpatient.SelectedItem)
            lblgender.Text = New Utilities().GetPatientGender(lblname.Text)
            lbldoc.Text = CStr(listdoctors.SelectedItem)
            testdate.Value = testdatetr.Value
            paneltransfer.Visible = False
            Exit Sub
        End If
        ' For a saved report, the rows are moved first, and then the form is reloaded under the
        ' chosen patient, so the name, gender and fields show the moved record.
        UpdateTransfer()
        OpenForEdit(Me.lbltestidtr.Text, CStr(listpatient.SelectedItem))
    End Sub

    ''' <summary>
    ''' Runs three independent updates, each with its own Try, so a failure in one table does not
    ''' stop the others. The panel hides after any one of them succeeds. CustomizedTest is matched
    ''' by TestId alone; TestHistory and TestBillHistory are matched by TestId and the test name.
    ''' </summary>
    Public Sub UpdateTransfer()
        Dim ut As New Utilities
        Dim strQry As String = "Update [CustomizedTest] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        ' The selected list items are passed as they are, and the parameter order again follows
        ' the placeholder order.
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        strQry = "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        strQry = "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(strQry, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Customized Test"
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

    ''' <summary>
    ''' Runs in two stages. The Lab table is loaded into DataSet1 and bound to the report with a
    ''' database logon, and then the report row is read back. After that it offers the receipt, sets
    ''' the title and parameters, and prints.
    ''' </summary>
    Public Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim r As New CustomizedReport
        Dim result As String = String.Empty
        Dim pname As String = String.Empty
        Dim doc As String = String.Empty
        Dim title As String = String.Empty
        Dim tdate As Date
        Dim reader As OleDbDataReader
        Dim ut As New Utilities
        Dim ds1 As New DataSet1
        con = New OleDbConnection(ut.DBStr)
        Try
            da = New OleDbDataAdapter("Select * from [Lab]", con)
            con.Open()
            da.Fill(ds1, "Lab")
            r.SetDataSource(ds1)
            ' The logon uses the fixed user "Admin" and the password kept in the application
            ' settings.
            r.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            r.VerifyDatabase()
            r.Refresh()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' The inner join with Patient means a report whose PatientName has no Patient row returns
        ' nothing. The report then prints with empty strings and the default Date.
        cmd = New OleDbCommand("SELECT c.Result1,c.Result2,c.TestDate,c.PatientName,c.DocName,c.TestTitle FROM CustomizedTest c, Patient p where c.PatientName=p.PatientName and c.TestId=@testid", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        Try
            con.Open()
            reader = cmd.ExecuteReader()
            Do While reader.Read
                result = reader(0).ToString & reader(1).ToString
                ' The date goes through its string form and CDate, so it is parsed under the
                ' current culture.
                tdate = CDate(reader(2).ToString)
                pname = reader(3).ToString
                doc = reader(4).ToString
                title = reader(5).ToString
            Loop
            reader.Close()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' Answering No only skips the receipt; the report itself still prints.
        If (MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
            ut.PrintReceipt(patient, CStr(testid), "Customized Test", title)
        End If
        Dim t As TextObject
        ' The report definition must contain a text object named "txttitle" for the title to be
        ' set.
        t = r.ReportDefinition.ReportObjects("txttitle")
        t.Text = title
        r.SetParameterValue("PName", pname)
        r.SetParameterValue("TestDate", tdate.Date.ToShortDateString)
        r.SetParameterValue("Gender", ut.GetPatientGender(pname))
        ' The lab number is looked up by test id, test name and the date read from the stored row.
        r.SetParameterValue("LabNo", ut.GetLabNo(CStr(testid), "Customized Test", tdate))
        r.SetParameterValue("DocName", doc)
        r.SetParameterValue("Result", result)
        ' Prints one copy, uncollated; a start page and end page of 0 print all pages.
        r.PrintToPrinter(1, False, 0, 0)
    End Sub

End Class
