' Lets a user enter, edit, reassign and print one malaria antigen test result stored through
' OleDb. The form runs in one of two modes held in lblaction: "New" inserts rows, and "Edit"
' updates rows matched by test id and the fixed test name "Maleria Antigen". A save writes the
' OtherTests row first, and only if that succeeds does it write the TestHistory row and, through
' Utilities, the bill history. Printing then reads the saved row back into a Crystal report. The
' transfer panel moves an existing test to another patient, doctor or date across OtherTests,
' TestHistory and TestBillHistory.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Public Class Maleria
    ''' <summary>
    ''' Every database method replaces con and cmd with fresh objects, so these fields carry no
    ''' state from one call to the next.
    ''' </summary>
    Private con As OleDbConnection
    Private cmd As OleDbCommand
    Private dr As OleDbDataReader
    Private da As OleDbDataAdapter
    ''' <summary>
    ''' One report instance lives as long as the form, so the header subreport data set by
    ''' GetReportHead is still attached when PrintReport prints.
    ''' </summary>
    Private rpt As New Maleria_RPT

    Private Sub Maleria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim util As New Utilities

        ' OpenForEdit sets lblaction to "Edit". In Edit mode the rate is looked up for the
        ' existing test and patient. Otherwise a fresh test id is drawn for the table that holds
        ' this test, together with the default rate.
        If Me.lblaction.Text = "Edit" Then
            Me.txtrate.Text = util.GetTestRate("Maleria Antigen", Me.lbltestid.Text, Me.lblname.Text)
        Else
            Me.lbltestid.Text = util.GetNextTestId(util.GetTableName("Maleria Antigen"), "Maleria Antigen").ToString
            Me.txtrate.Text = util.GetTestRate("Maleria Antigen")
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim util As New Utilities
        Dim b As Boolean
        ' Shortcuts in the result box are expanded before saving, so the stored result is the
        ' expanded text.
        util.ResolveShortcuts(Me.txtresult)

        ' The history rows are written only after the report row succeeds. On failure the form
        ' stays open so the user can retry. Any other lblaction value does nothing.
        If Me.lblaction.Text = "New" Then
            b = SaveReport()
            If b = True Then
                SaveTestHistory()
                Me.Close()
            End If
        ElseIf Me.lblaction.Text = "Edit" Then
            b = UpdateReport()
            If b = True Then
                UpdateTestHistory()
                Me.Close()
            End If
        End If
    End Sub

    Public Function SaveReport() As Boolean
        Dim query As String
        Dim b As Boolean = True
        Dim util As New Utilities

        ' OleDb binds parameters by position, not by name, so parameters must be added in the same
        ' order as the placeholders in the SQL.
        query = "Insert into [OtherTests](TestId,TestName,TestDate,Result,PatientName,DocName) "
        query = query & "values (@testid,@testname,@testdate,@result,@pname,@docname)"

        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)

        ' CLng runs before the Try, so a non-numeric test id raises out of this method instead of
        ' returning False.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdate.Text
        cmd.Parameters.Add("@result", OleDbType.VarChar).Value = Me.txtresult.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = Me.lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = Me.lbldoc.Text

        ' Any exception shows its full text to the user, closes the connection and makes the
        ' method return False, which stops the caller from writing history.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            b = False
            MsgBox(ex.ToString)
            con.Close()
        End Try

        Return b
    End Function

    Public Function UpdateReport() As Boolean
        Dim query As String
        Dim b As Boolean = True
        Dim util As New Utilities

        ' TestId and TestName are the last placeholders in the SQL, so their parameters are added
        ' last to keep the positional binding aligned.
        query = "Update [OtherTests] SET TestDate=@testdate,Result=@result,PatientName=@pname,DocName=@docname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdate.Text
        cmd.Parameters.Add("@result", OleDbType.VarChar).Value = Me.txtresult.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = Me.lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = Me.lbldoc.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            b = False
            MsgBox(ex.ToString)
            con.Close()
        End Try

        Return b
    End Function

    ''' <summary>
    ''' Records the test in TestHistory with its lab number, then passes the rate to Utilities to
    ''' record the billed amount.
    ''' </summary>
    Sub SaveTestHistory()
        Dim query As String
        Dim util As New Utilities

        query = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)

        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestid.Text)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdate.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = Me.lblname.Text
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = Me.lbldoc.Text
        ' The lab number comes from the text box. testdate_ValueChanged fills that box for new
        ' tests.
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = Me.txtlabno.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ' This runs whether or not the TestHistory insert above succeeded, because that failure is
        ' only shown and not returned.
        util.SaveTestBillHistory("Maleria Antigen", Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.lbldoc.Text, Me.txtrate.Text)
    End Sub

    Sub UpdateTestHistory()
        Dim query As String
        Dim util As New Utilities

        ' Unlike the other updates, this one also matches on PatientName. A row stored under a
        ' different patient name is therefore left unchanged.
        query = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdate.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = Me.txtlabno.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = Me.lblname.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        util.UpdateTestBillHistory("Maleria Antigen", Me.lbltestid.Text, Me.testdate.Text, Me.lblname.Text, Me.lbldoc.Text, Me.txtrate.Text)
    End Sub

    ''' <summary>
    ''' Switches the form to edit an existing test: it shows the patient's gender, then loads the
    ''' stored row over the form fields.
    ''' </summary>
    Public Sub OpenForEdit(ByVal testid As String, ByVal patientname As String)
        Dim util As New Utilities

        Me.lbltestid.Text = testid
        Me.lblname.Text = patientname
        Me.lblgender.Text = util.GetPatientGender(patientname)

        GetReportDetails(testid)

        ' lblaction is set only after GetReportDetails. Any testdate ValueChanged raised while
        ' loading therefore runs under the action the form had before this call.
        Me.lblaction.Text = "Edit"
    End Sub

    ''' <summary>
    ''' Copies columns 0 and 2 to 5 of OtherTests into the form by ordinal position, so the table's
    ''' column order must stay as SaveReport inserts it.
    ''' </summary>
    Sub GetReportDetails(ByVal testid As String)
        Dim util As New Utilities

        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand("Select * from [OtherTests] Where TestId=@id and TestName=@testname", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            dr = cmd.ExecuteReader

            ' If several rows match, each read overwrites the fields, so the last row wins. With
            ' no match, the fields keep their previous values.
            If dr.HasRows Then
                While dr.Read
                    Me.lbltestid.Text = dr.Item(0).ToString
                    Me.testdate.Value = dr.Item(2)
                    Me.txtresult.Text = dr.Item(3).ToString
                    Me.lblname.Text = dr.Item(4).ToString
                    Me.lbldoc.Text = dr.Item(5).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnsaveprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprint.Click
        Dim util As New Utilities
        Dim b As Boolean
        ' Mirrors btnsave_Click, but prints after the history is written so that the report reads
        ' the row just saved.
        util.ResolveShortcuts(Me.txtresult)

        If Me.lblaction.Text = "New" Then
            b = SaveReport()
            If b = True Then
                SaveTestHistory()
                PrintReport(CLng(Me.lbltestid.Text), Me.lblname.Text)
                Me.Close()
            End If
        ElseIf Me.lblaction.Text = "Edit" Then
            b = UpdateReport()
            If b = True Then
                UpdateTestHistory()
                PrintReport(CLng(Me.lbltestid.Text), Me.lblname.Text)
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btntransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransfer.Click
        Dim util As New Utilities

        ' Fills the patient and doctor lists and preselects the current ones. It copies the test
        ' id and date into the panel's own fields, which UpdateTransfer reads.
        Me.paneltransfer.Visible = True
        util.GetPatients(Me.listpatient)
        util.GetDoctors(Me.listdoctors)

        Me.listpatient.SelectedItem = Me.lblname.Text
        Me.listdoctors.SelectedItem = Me.lbldoc.Text

        Me.lbltestidtr.Text = Me.lbltestid.Text
        Me.testdatetr.Text = Me.testdate.Text
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.paneltransfer.Visible = False
    End Sub

    Private Sub btndone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndone.Click
        ' A new report has no rows to move yet: it takes the chosen patient, doctor and date, and
        ' Save inserts it under them.
        If Me.lblaction.Text = "New" Then
            Me.lblname.Text = Me.listpatient.SelectedItem
            Me.lblgender.Text = New Utilities().GetPatientGender(Me.lblname.Text)
            Me.lbldoc.Text = Me.listdoctors.SelectedItem
            Me.testdate.Value = Me.testdatetr.Value
            Me.paneltransfer.Visible = False
            Exit Sub
        End If
        ' After the three tables are rewritten, the form reloads from the database under the newly
        ' chosen patient, so it shows what was stored.
        UpdateTransfer()
        OpenForEdit(Me.lbltestidtr.Text, Me.listpatient.SelectedItem)
    End Sub

    ''' <summary>
    ''' Runs three independent updates, each with its own connection. A failure in one is shown and
    ''' the next still runs, and the panel is hidden after any one of them succeeds.
    ''' </summary>
    Sub UpdateTransfer()
        Dim query As String
        Dim util As New Utilities

        ' Rows are matched only by TestId and TestName, so every row of this test moves to the
        ' chosen patient, doctor and date.
        query = "Update [OtherTests] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Me.paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        query = "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Me.paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ' TestBillHistory is updated directly here, while saves and edits reach it only through
        ' Utilities.
        query = "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(util.DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = Me.testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(Me.lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Me.paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Optionally prints a receipt, then prints one copy of the report for the given test, built
    ''' from OtherTests joined to Patient.
    ''' </summary>
    Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim util As New Utilities

        If MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            util.PrintReceipt(patient, CStr(testid), "Maleria Antigen", Nothing)
        End If

        ' When the print preference is "Blank", the header subreport is filled from the Lab table
        ' before printing.
        If util.GetPrintPref = "Blank" Then
            GetReportHead()
        End If

        Dim ds As New DataSet1

        con = New OleDbConnection(util.DBStr)
        ' The join is on patient name. A test whose PatientName has no Patient row returns no
        ' rows, so Rows(0) below throws and the error is shown instead of a print.
        cmd = New OleDbCommand("SELECT o.TestId,o.TestDate,o.Result,o.DocName,p.PatientName,p.Gender,p.BloodGroup FROM OtherTests o, Patient p where o.PatientName=p.PatientName and o.TestId=@testid and o.TestName=@testname", con)

        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Maleria Antigen"

        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "OtherTests")

            Dim row As DataRow
            row = ds.Tables("OtherTests").Rows(0)

            Dim labno As TextObject = rpt.ReportDefinition.ReportObjects("txtlabno")
            ' The lab number shown on the report is looked up from the stored TestDate, not taken
            ' from the form's text box.
            labno.Text = util.GetLabNo(CStr(testid), "Maleria Antigen", CDate(row("TestDate").ToString))

            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' Prints one uncollated copy to the report's default printer.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Lab table and binds it to the "ReportHead.rpt" subreport of the shared report
    ''' object. This has to run before PrintReport prints for the header to carry data.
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

            Dim report1 As ReportDocument
            report1 = rpt.OpenSubreport("ReportHead.rpt")
            report1.SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only new tests get a lab number generated from the chosen date. Edited tests keep the number
    ''' that was already entered.
    ''' </summary>
    Private Sub testdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdate.ValueChanged
        If Me.lblaction.Text = "New" Then
            Dim util As New Utilities
            Me.txtlabno.Text = util.NewLabNo(CDate(Me.testdate.Text))
        End If
    End Sub
End Class
