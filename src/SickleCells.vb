Imports System.Data.OleDb

Public Class SickleCells

    'DB Declaration
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter

    'Report Declaration
    Dim rpt As New SickleCells_RPT

    ''' <summary>
    ''' The form chooses its mode from lblaction when it loads. "Edit" looks up the stored rate for
    ''' this test id and patient. Any other value is treated as a new report, which gets a fresh id
    ''' and the default rate for the test.
    ''' </summary>
    Private Sub SickleCells_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim U As New Utilities
        If lblaction.Text = "Edit" Then
            txtrate.Text = U.GetTestRate("Sickle Cells Test", lbltestid.Text, lblname.Text)
        Else
            ' The next id comes from the table that Utilities maps to "Sickle Cells Test", so ids
            ' are numbered per test table.
            lbltestid.Text = U.GetNextTestId(U.GetTableName("Sickle Cells Test"), "Sickle Cells Test").ToString
            txtrate.Text = U.GetTestRate("Sickle Cells Test")
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' History rows are written only when the report write returns True. On failure the form stays
    ''' open with the user's entries, so the save can be retried. If lblaction is neither "New" nor
    ''' "Edit", the click does nothing.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim U As New Utilities
        Dim b As Boolean

        ' Shortcuts are expanded before saving, so the expanded text is what is stored in Result.
        U.ResolveShortcuts(txtresult)

        If lblaction.Text = "New" Then
            b = SaveReport()
            If b Then
                SaveTestHistory()
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            b = UpdateReport()
            If b Then
                UpdateTestHistory()
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Printing comes after the report and history writes because PrintReport reads the saved
    ''' OtherTests row back from the database rather than from the form.
    ''' </summary>
    Private Sub btnsaveprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprint.Click
        Dim U As New Utilities
        Dim b As Boolean

        U.ResolveShortcuts(txtresult)

        If lblaction.Text = "New" Then
            b = SaveReport()
            If b Then
                SaveTestHistory()
                ' CLng needs lbltestid to hold a whole number. Load and OpenForEdit fill it from
                ' Utilities or from the stored row.
                PrintReport(CLng(lbltestid.Text), lblname.Text)
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            b = UpdateReport()
            If b Then
                UpdateTestHistory()
                PrintReport(CLng(lbltestid.Text), lblname.Text)
                Me.Close()
            End If
        End If
    End Sub

    'Save Report Table
    Public Function SaveReport() As Boolean
        ' The result starts as True, and only the Catch block turns it to False.
        SaveReport = True
        Dim U As New Utilities
        Dim qry As String

        ' OtherTests holds several kinds of test, so TestName is stored with TestId. Together they
        ' are the key used by every query in this form.
        qry = "Insert into [OtherTests](TestId,TestName,TestDate,Result,PatientName,DocName) "
        qry += "values (@testid,@testname,@testdate,@result,@pname,@docname)"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        ' OleDb binds parameters by position, not by name. The order of these Add calls must match
        ' the order of the placeholders in the SQL text.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        ' The date picker's text is passed to a Date parameter and is converted when the command
        ' runs. Text that cannot be read as a date ends up in the Catch block.
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@result", OleDbType.VarChar).Value = txtresult.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            SaveReport = False
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Function

    'Update Report Table
    Public Function UpdateReport() As Boolean
        UpdateReport = True
        Dim U As New Utilities
        Dim qry As String

        qry = "Update [OtherTests] SET TestDate=@testdate,Result=@result,PatientName=@pname,DocName=@docname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        ' The SET values are added first and the WHERE values last, because OleDb matches them to
        ' the placeholders by position.
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@result", OleDbType.VarChar).Value = txtresult.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            UpdateReport = False
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Function

    'Save Into Test History
    Public Sub SaveTestHistory()
        Dim U As New Utilities
        Dim qry As String

        ' This method returns nothing. If the insert fails, the user sees a message, and the bill
        ' history call below still runs.
        qry = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lbldoc.Text
        ' The lab number is taken from txtlabno, which testdate_ValueChanged fills for new
        ' reports.
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ' The bill history is written with the rate loaded in Load, whatever the outcome of the
        ' insert above.
        U.SaveTestBillHistory("Sickle Cells Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
    End Sub

    'Update Test History
    Public Sub UpdateTestHistory()
        Dim U As New Utilities
        Dim qry As String

        ' Only the date and lab number change here. PatientName is part of the match, so moving a
        ' report to another patient goes through UpdateTransfer instead.
        qry = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        U.UpdateTestBillHistory("Sickle Cells Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
    End Sub

    'Open Form For Edit/Update
    Public Sub OpenForEdit(ByVal testid As String, ByVal patientname As String)
        Dim U As New Utilities
        lbltestid.Text = testid
        lblname.Text = patientname
        lblgender.Text = U.GetPatientGender(patientname)
        GetReportDetails(testid)
        lblaction.Text = "Edit"
    End Sub

    'Get Report Details For Edit/Update
    Public Sub GetReportDetails(ByVal testid As String)
        Dim U As New Utilities
        con = New OleDbConnection(U.DBStr)
        ' Columns are read by position from Select *, so this depends on the column order of
        ' OtherTests. If several rows match, the loop leaves the values of the last one. If none
        ' match, the controls keep what they had.
        cmd = New OleDbCommand("Select * from [OtherTests] Where TestId=@id and TestName=@testname", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read()
                    lbltestid.Text = dr(0).ToString
                    ' The raw field is assigned to the picker without conversion. If that fails,
                    ' the exception skips the remaining fields and the catch shows the message.
                    testdate.Value = dr(2)
                    txtresult.Text = dr(3).ToString
                    lblname.Text = dr(4).ToString
                    lbldoc.Text = dr(5).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The transfer panel starts with the current patient, doctor, id and date. The report can then
    ''' be moved by changing only some of them.
    ''' </summary>
    Private Sub btntransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransfer.Click
        Dim U As New Utilities
        paneltransfer.Visible = True
        U.GetPatients(listpatient)
        U.GetDoctors(listdoctors)
        listpatient.SelectedItem = lblname.Text
        listdoctors.SelectedItem = lbldoc.Text
        lbltestidtr.Text = lbltestid.Text
        testdatetr.Text = testdate.Text

    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        paneltransfer.Visible = False
    End Sub

    ''' <summary>
    ''' For a saved report the change is written first. The form then reloads from the database
    ''' under the chosen patient, so the labels show what was stored.
    ''' </summary>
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
        UpdateTransfer()
        OpenForEdit(lbltestidtr.Text, CStr(listpatient.SelectedItem))
    End Sub

    ''' <summary>
    ''' The three tables are updated one after another, each with its own connection and Try block.
    ''' A failure in one shows a message but does not stop or undo the others.
    ''' </summary>
    Public Sub UpdateTransfer()
        Dim qry As String
        Dim U As New Utilities

        'Update OtherTests
        qry = "Update [OtherTests] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        ' SelectedItem is passed as it is, an object holding the chosen list entry.
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The panel is hidden after any one of the three updates succeeds, so it closes even
            ' if a later update fails.
            paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        'Update TestHistory
        qry = "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        'Update TestBillHistory
        qry = "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand(qry, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"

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

    'Print Report
    Public Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim U As New Utilities
        Dim receipt As Boolean = MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
        If receipt Then
            U.PrintReceipt(patient, CStr(testid), "Sickle Cells Test", Nothing)
        End If
        ' Only the "Blank" print preference fills the header subreport from the Lab table. Any
        ' other value leaves the header as the report file has it.
        If U.GetPrintPref = "Blank" Then
            GetReportHead()
        End If

        Dim ds As New DataSet1
        Dim dr As DataRow
        Dim txtobj As CrystalDecisions.CrystalReports.Engine.TextObject
        con = New OleDbConnection(U.DBStr)
        ' Patient details come from a join on patient name. If the name has no Patient row, the
        ' fill returns no rows, Rows(0) throws, and the catch reports it.
        cmd = New OleDbCommand("SELECT o.TestId,o.TestDate,o.Result,o.DocName,p.PatientName,p.Gender,p.BloodGroup FROM OtherTests o, Patient p where o.PatientName=p.PatientName and o.TestId=@testid and o.TestName=@testname", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Sickle Cells Test"
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "OtherTests")
            dr = ds.Tables("OtherTests").Rows(0)
            txtobj = rpt.ReportDefinition.ReportObjects("txtlabno")
            ' The lab number is looked up by id, test name and the stored date. The date is
            ' converted through its string form with CDate.
            txtobj.Text = U.GetLabNo(CStr(testid), "Sickle Cells Test", CDate(dr("TestDate").ToString))
            rpt.SetDataSource(ds)
            ' The report connects to the database as Admin, using the password kept in the
            ' application settings.
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' This prints one copy, uncollated. With a start and end page of 0, the Crystal
            ' Reports engine prints all pages.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The Lab table is loaded into DataSet1 and bound only to the subreport named ReportHead.rpt
    ''' inside the shared report instance.
    ''' </summary>
    Public Sub GetReportHead()
        Dim ds As New DataSet1
        Dim U As New Utilities
        con = New OleDbConnection(U.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "Lab")
            Dim sub_rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = rpt.OpenSubreport("ReportHead.rpt")
            sub_rpt.SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For a new report the lab number is recalculated each time the date changes, including when
    ''' btndone copies the transfer date. Any other lblaction keeps the lab number already shown.
    ''' </summary>
    Private Sub testdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdate.ValueChanged
        If lblaction.Text = "New" Then
            Dim U As New Utilities
            txtlabno.Text = U.NewLabNo(CDate(testdate.Text))
        End If
    End Sub
End Class
