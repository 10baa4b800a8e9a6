Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Form for a test with one free-text result, kept in OtherTests under the test's name. Each such
''' test is a small class that names its test; lblaction ("New" or "Edit") chooses between insert
''' and update, as on Maleria.
''' </summary>
Partial Public MustInherit Class SingleResultTest
    ''' <summary>
    ''' These fields are reused by the query methods below. Each method assigns a fresh connection
    ''' and command before using them, so no state carries over from one call to the next.
    ''' </summary>
    Private con As OleDbConnection
    Private cmd As OleDbCommand
    Private dr As OleDbDataReader
    Private da As OleDbDataAdapter
    ''' <summary>
    ''' There is one report instance per form. PrintReport sets its text objects and GetReportHead
    ''' sets its subreport data, so both methods act on this same object.
    ''' </summary>
    Private rpt As New Maleria_RPT

    ''' <summary>The test's name in TestMaster, OtherTests, TestHistory and TestBillHistory.</summary>
    Protected MustOverride ReadOnly Property TestName As String

    ''' <summary>
    ''' In Edit mode the rate is read for the stored test, keyed by id and patient name. Any other
    ''' lblaction takes a new id for the test's table and the standard rate. OpenForEdit must run
    ''' before the form is first shown, so that lblaction already reads "Edit" when Load fires.
    ''' </summary>
    Private Sub SingleResultTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim util As New Utilities
        Me.Text = TestName
        Me.Label1.Text = TestName
        If Me.lblaction.Text = "Edit" Then
            Me.txtrate.Text = util.GetTestRate(TestName, Me.lbltestid.Text, Me.lblname.Text)
        Else
            Me.lbltestid.Text = util.GetNextTestId(util.GetTableName(TestName), TestName).ToString
            Me.txtrate.Text = util.GetTestRate(TestName)
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both buttons share this handler, and sender tells them apart only at the end.
    ''' ResolveShortcuts runs on txtresult before WriteReport reads that box, so whatever it changes
    ''' is what gets stored.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click, btnsaveprint.Click
        Dim util As New Utilities
        util.ResolveShortcuts(Me.txtresult)

        If Me.lblaction.Text = "New" Then
            ' The history and bill rows are written only after the OtherTests row is saved. A
            ' failed save exits with the form still open and nothing else written.
            If SaveReport() Then
                util.SaveTestHistory(TestName, Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.lbldoc.Text, Me.txtlabno.Text)
                util.SaveTestBillHistory(TestName, Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.lbldoc.Text, Me.txtrate.Text)
            Else
                Exit Sub
            End If
        ElseIf Me.lblaction.Text = "Edit" Then
            If UpdateReport() Then
                util.UpdateTestHistory(TestName, Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.txtlabno.Text)
                util.UpdateTestBillHistory(TestName, Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.lbldoc.Text, Me.txtrate.Text)
            Else
                Exit Sub
            End If
        Else
            ' Any lblaction other than "New" or "Edit" writes nothing and keeps the form open.
            Exit Sub
        End If
        ' PrintReport reads the saved row back from the database, so it has to come after the
        ' save. Close runs whether or not printing succeeds, because PrintReport catches its own
        ' errors.
        If sender Is btnsaveprint Then PrintReport(CLng(Me.lbltestid.Text), Me.lblname.Text)
        Me.Close()
    End Sub

    Public Function SaveReport() As Boolean
        Return WriteReport("Insert into [OtherTests](TestDate,Result,PatientName,DocName,TestId,TestName) values (@testdate,@result,@pname,@docname,@testid,@testname)")
    End Function

    Public Function UpdateReport() As Boolean
        Return WriteReport("Update [OtherTests] SET TestDate=@testdate,Result=@result,PatientName=@pname,DocName=@docname where TestId=@testid and TestName=@testname")
    End Function

    ''' <summary>Both queries take the same values in the same order, as OleDb binds them by position.</summary>
    Private Function WriteReport(ByVal query As String) As Boolean
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)
        ' The date goes in as the picker's display text and OleDb converts it to a Date value.
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdate.Text
        cmd.Parameters.Add("@result", OleDbType.VarChar).Value = Me.txtresult.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = Me.lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = Me.lbldoc.Text
        ' CLng runs before the Try block, so a non-numeric test id raises an error that this
        ' method does not catch.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = TestName
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            ' Returning False here makes btnsave_Click stop before any history is written.
            MsgBox(ex.ToString)
            con.Close()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The id and patient name are placed first, then the stored row overwrites them along with the
    ''' other fields. lblaction is set to "Edit" last, and Load reads that value.
    ''' </summary>
    Public Sub OpenForEdit(ByVal testid As String, ByVal patientname As String)
        Dim util As New Utilities
        Me.lbltestid.Text = testid
        Me.lblname.Text = patientname
        Me.lblgender.Text = util.GetPatientGender(patientname)
        GetReportDetails(testid)
        Me.lblaction.Text = "Edit"
    End Sub

    ''' <summary>
    ''' Columns are read by position (0 TestId, 2 TestDate, 3 Result, 4 PatientName, 5 DocName), so
    ''' the column order of OtherTests must not change. If several rows match, the last one read
    ''' wins. If none match, the fields keep what OpenForEdit put in them.
    ''' </summary>
    Sub GetReportDetails(ByVal testid As String)
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand("Select * from [OtherTests] Where TestId=@id and TestName=@testname", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = TestName
        Try
            con.Open()
            dr = cmd.ExecuteReader
            While dr.Read
                Me.lbltestid.Text = dr.Item(0).ToString
                Me.testdate.Value = dr.Item(2)
                Me.txtresult.Text = dr.Item(3).ToString
                Me.lblname.Text = dr.Item(4).ToString
                Me.lbldoc.Text = dr.Item(5).ToString
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The receipt is offered first. The letterhead subreport is filled only when GetPrintPref
    ''' returns "Blank". Then one copy of the result is printed.
    ''' </summary>
    Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim util As New Utilities
        If MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            util.PrintReceipt(patient, CStr(testid), TestName, Nothing)
        End If
        If util.GetPrintPref = "Blank" Then
            GetReportHead()
        End If

        Dim ds As New DataSet1
        con = New OleDbConnection(util.DBStr)
        ' The join is on patient name, so a row is returned only when Patient holds exactly that
        ' name. Otherwise Rows(0) throws, and the catch shows the error without printing.
        cmd = New OleDbCommand("SELECT o.TestId,o.TestDate,o.Result,o.DocName,p.PatientName,p.Gender,p.BloodGroup FROM OtherTests o, Patient p where o.PatientName=p.PatientName and o.TestId=@testid and o.TestName=@testname", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = TestName
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "OtherTests")
            Dim row As DataRow = ds.Tables("OtherTests").Rows(0)
            ' txttitle and txtlabno are text objects in the report layout. Setting them for each
            ' test lets one report serve every test name.
            Dim title As TextObject = rpt.ReportDefinition.ReportObjects("txttitle")
            title.Text = TestName
            Dim labno As TextObject = rpt.ReportDefinition.ReportObjects("txtlabno")
            ' The printed lab number is computed from the id, the test name and the saved date. It
            ' is not read from txtlabno.
            labno.Text = util.GetLabNo(CStr(testid), TestName, CDate(row("TestDate").ToString))
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' This prints one copy, uncollated. A start and end page of 0 asks Crystal for all
            ' pages.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the subreport ReportHead.rpt from the Lab table. PrintReport calls this before
    ''' printing, so the subreport has its data when the report prints.
    ''' </summary>
    Sub GetReportHead()
        Dim ds As New DataSet1
        Dim util As New Utilities
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "Lab")
            rpt.OpenSubreport("ReportHead.rpt").SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only a new test gets a fresh lab number when its date changes. An edited test leaves
    ''' txtlabno as it is.
    ''' </summary>
    Private Sub testdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdate.ValueChanged
        If Me.lblaction.Text = "New" Then
            Dim util As New Utilities
            Me.txtlabno.Text = util.NewLabNo(CDate(Me.testdate.Text))
        End If
    End Sub
End Class
