' A Windows form that records, edits, reassigns and prints one patient's biochemical test results
' in an OLE DB database. The text of lblaction sets the mode. "New" inserts a Biochemical row,
' then a TestHistory row and a bill-history entry through Utilities. "Edit" updates those same
' rows, after OpenForEdit has loaded them and switched the mode. Both save buttons first run
' shortcut resolution over the text boxes, and go on to history and printing only if the
' Biochemical write succeeded. The transfer panel moves a test to another patient, doctor or date
' across three tables, and printing fills a typed dataset for the Crystal report held in rpt.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Public Class Biochemical

    ''' <summary>
    ''' Every method assigns fresh instances to these shared fields before using them, so no
    ''' connection, command or reader carries over from one call to the next.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter

    ''' <summary>
    ''' Created once for the life of the form; GetReportHead binds its header subreport and
    ''' PrintReport sets its text objects and data, so both act on this same report object.
    ''' </summary>
    Dim rpt As New Biochemical_RPT

    ''' <summary>
    ''' The mode label must already be set when the form first loads. OpenForEdit sets "Edit" and
    ''' must therefore run before the form is shown for this branch to take the stored test's rate.
    ''' </summary>
    Private Sub Biochemical_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ut As New Utilities

        If lblaction.Text = "Edit" Then
            txtrate.Text = ut.GetTestRate("Biochemical Test", lbltestid.Text, lblname.Text)
        Else
            ' A new test gets the next id from the table that Utilities maps "Biochemical Test"
            ' to, plus the default rate for that test.
            lbltestid.Text = ut.GetNextTestId(ut.GetTableName("Biochemical Test")).ToString
            txtrate.Text = ut.GetTestRate("Biochemical Test")
        End If
    End Sub

    ''' <summary>
    ''' Shortcuts are expanded before anything is saved, because SaveReport and UpdateReport read
    ''' the boxes' Text. Only direct children of the two panels are visited; boxes nested in other
    ''' containers are not.
    ''' </summary>
    Private Sub btnsave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim ut As New Utilities
        For Each ctrl As Control In SplitContainer1.Panel1.Controls
            If TypeName(ctrl) = "TextBox" Then
                ut.ResolveShortcuts(ctrl)
            End If
        Next
        For Each ctrl As Control In SplitContainer1.Panel2.Controls
            If TypeName(ctrl) = "TextBox" Then
                ut.ResolveShortcuts(ctrl)
            End If
        Next


        ' Any mode text other than "New" or "Edit" does nothing, and the form stays open.
        If lblaction.Text = "New" Then
            ' History is written only after the Biochemical insert succeeds. On failure the form
            ' stays open with its values so the user can retry. A history failure is only shown
            ' and does not stop the close.
            If SaveReport() Then
                SaveTestHistory()
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            If UpdateReport() Then
                UpdateTestHistory()
                Me.Close()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Same path as btnsave_Click, with printing added between the history write and closing the
    ''' form.
    ''' </summary>
    Private Sub btnsaveprint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnsaveprint.Click

        Dim ut As New Utilities
        For Each ctrl As Control In SplitContainer1.Panel1.Controls
            If TypeName(ctrl) = "TextBox" Then
                ut.ResolveShortcuts(ctrl)
            End If
        Next
        For Each ctrl As Control In SplitContainer1.Panel2.Controls
            If TypeName(ctrl) = "TextBox" Then
                ut.ResolveShortcuts(ctrl)
            End If
        Next

        If lblaction.Text = "New" Then
            If SaveReport() Then
                SaveTestHistory()
                ' The test id label text is converted to the Long that PrintReport takes, so it
                ' must hold a whole number.
                PrintReport(lbltestid.Text, lblname.Text)
                Me.Close()
            End If
        ElseIf lblaction.Text = "Edit" Then
            If UpdateReport() Then
                UpdateTestHistory()
                PrintReport(lbltestid.Text, lblname.Text)
                Me.Close()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Returns True when the insert ran, or False after showing the exception. Callers use this to
    ''' decide whether to write history.
    ''' </summary>
    Public Function SaveReport() As Boolean
        Dim sql As String
        Dim ut As New Utilities
        Dim flag = True

        sql = "Insert into [Biochemical](TestId,TestDate,GluFast,GluPGPL,BUrea,SCreatinine,BUN,SCholesterol,SGOT,CKMB,HDL,STri,SGPT,Total,Direct,Indirect,AlkPhosphtase,SerumProtein,Albumin,Globulin,AGRatio,LDH,Amylase,UricAcid,Phosphorous,Calcium,GT,PatientName,DocName) "
        sql &= "values (@testid,@testdate,@fast,@pgpl,@urea,@creatinine,@bun,@cholesterol,@sgot,@ckmb,@hdl,@tri,@sgpt,@total,@direct,@indirect,@alk,@serum,@albumin,@globulin,@ag,@ldh,@amylase,@uricacid,@phosphorous,@calcium,@gt,@pname,@docname)"

        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        ' OLE DB binds parameters by position, not by name, so these Add calls must stay in the
        ' same order as the placeholders in the values list above.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        ' The date picker's displayed text is passed rather than its Value, so the stored date
        ' comes from converting that text.
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@fast", OleDbType.VarChar).Value = txtglufast.Text
        cmd.Parameters.Add("@pgpl", OleDbType.VarChar).Value = txtglupgpl.Text
        cmd.Parameters.Add("@urea", OleDbType.VarChar).Value = txturea.Text
        cmd.Parameters.Add("@creatinine", OleDbType.VarChar).Value = txtcreatinine.Text
        cmd.Parameters.Add("@bun", OleDbType.VarChar).Value = txtbun.Text
        cmd.Parameters.Add("@cholesterol", OleDbType.VarChar).Value = txtcholesterol.Text
        cmd.Parameters.Add("@sgot", OleDbType.VarChar).Value = txtsgot.Text
        cmd.Parameters.Add("@ckmb", OleDbType.VarChar).Value = txtckmb.Text
        cmd.Parameters.Add("@hdl", OleDbType.VarChar).Value = txthdl.Text
        cmd.Parameters.Add("@tri", OleDbType.VarChar).Value = txttri.Text
        cmd.Parameters.Add("@sgpt", OleDbType.VarChar).Value = txtsgpt.Text
        cmd.Parameters.Add("@total", OleDbType.VarChar).Value = txttotal.Text
        cmd.Parameters.Add("@direct", OleDbType.VarChar).Value = txtdirect.Text
        cmd.Parameters.Add("@indirect", OleDbType.VarChar).Value = txtindirect.Text
        cmd.Parameters.Add("@alk", OleDbType.VarChar).Value = txtalk.Text
        cmd.Parameters.Add("@serum", OleDbType.VarChar).Value = txtserum.Text
        cmd.Parameters.Add("@albumin", OleDbType.VarChar).Value = txtalbumin.Text
        cmd.Parameters.Add("@globulin", OleDbType.VarChar).Value = txtglobulin.Text
        cmd.Parameters.Add("@ag", OleDbType.VarChar).Value = txtagratio.Text
        cmd.Parameters.Add("@ldh", OleDbType.VarChar).Value = txtldh.Text
        cmd.Parameters.Add("@amylase", OleDbType.VarChar).Value = txtamylase.Text
        cmd.Parameters.Add("@uricacid", OleDbType.VarChar).Value = txturicacid.Text
        cmd.Parameters.Add("@phosphorous", OleDbType.VarChar).Value = txtphosphorous.Text
        cmd.Parameters.Add("@calcium", OleDbType.VarChar).Value = txtcalcium.Text
        cmd.Parameters.Add("@gt", OleDbType.VarChar).Value = txtgt.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text

        ' Close is called on both paths. Closing a connection that never opened does not throw, so
        ' a failed Open still reaches the message box and the False result.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            flag = False
            MsgBox(ex.ToString)
            con.Close()
        End Try

        Return flag
    End Function

    Public Function UpdateReport() As Boolean
        Dim sql As String
        Dim ut As New Utilities
        Dim flag = True

        sql = "Update [Biochemical] SET TestDate=@testdate,GluFast=@fast,GluPGPL=@pgpl,BUrea=@urea,SCreatinine=@creatinine,BUN=@bun,SCholesterol=@cholesterol,SGOT=@sgot,CKMB=@ckmb,HDL=@hdl,STri=@tri,SGPT=@sgpt,Total=@total,Direct=@direct,Indirect=@indirect,AlkPhosphtase=@alk,SerumProtein=@serum,Albumin=@albumin,Globulin=@globulin,AGRatio=@ag,LDH=@ldh,Amylase=@amylase,UricAcid=@uricacid,Phosphorous=@phosphorous,Calcium=@calcium,GT=@gt,PatientName=@pname,DocName=@docname where TestId=@testid"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@fast", OleDbType.VarChar).Value = txtglufast.Text
        cmd.Parameters.Add("@pgpl", OleDbType.VarChar).Value = txtglupgpl.Text
        cmd.Parameters.Add("@urea", OleDbType.VarChar).Value = txturea.Text
        cmd.Parameters.Add("@creatinine", OleDbType.VarChar).Value = txtcreatinine.Text
        cmd.Parameters.Add("@bun", OleDbType.VarChar).Value = txtbun.Text
        cmd.Parameters.Add("@cholesterol", OleDbType.VarChar).Value = txtcholesterol.Text
        cmd.Parameters.Add("@sgot", OleDbType.VarChar).Value = txtsgot.Text
        cmd.Parameters.Add("@ckmb", OleDbType.VarChar).Value = txtckmb.Text
        cmd.Parameters.Add("@hdl", OleDbType.VarChar).Value = txthdl.Text
        cmd.Parameters.Add("@tri", OleDbType.VarChar).Value = txttri.Text
        cmd.Parameters.Add("@sgpt", OleDbType.VarChar).Value = txtsgpt.Text
        cmd.Parameters.Add("@total", OleDbType.VarChar).Value = txttotal.Text
        cmd.Parameters.Add("@direct", OleDbType.VarChar).Value = txtdirect.Text
        cmd.Parameters.Add("@indirect", OleDbType.VarChar).Value = txtindirect.Text
        cmd.Parameters.Add("@alk", OleDbType.VarChar).Value = txtalk.Text
        cmd.Parameters.Add("@serum", OleDbType.VarChar).Value = txtserum.Text
        cmd.Parameters.Add("@albumin", OleDbType.VarChar).Value = txtalbumin.Text
        cmd.Parameters.Add("@globulin", OleDbType.VarChar).Value = txtglobulin.Text
        cmd.Parameters.Add("@ag", OleDbType.VarChar).Value = txtagratio.Text
        cmd.Parameters.Add("@ldh", OleDbType.VarChar).Value = txtldh.Text
        cmd.Parameters.Add("@amylase", OleDbType.VarChar).Value = txtamylase.Text
        cmd.Parameters.Add("@uricacid", OleDbType.VarChar).Value = txturicacid.Text
        cmd.Parameters.Add("@phosphorous", OleDbType.VarChar).Value = txtphosphorous.Text
        cmd.Parameters.Add("@calcium", OleDbType.VarChar).Value = txtcalcium.Text
        cmd.Parameters.Add("@gt", OleDbType.VarChar).Value = txtgt.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            flag = False
            MsgBox(ex.ToString())
            con.Close()
        End Try

        Return flag
    End Function

    ''' <summary>
    ''' This method returns nothing. If the TestHistory insert fails, the exception is shown and the
    ''' bill-history entry below is still written.
    ''' </summary>
    Public Sub SaveTestHistory()
        Dim sql As String
        Dim ut As New Utilities

        sql = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Biochemical Test"
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = lbldoc.Text
        ' The lab number box text is sent as a Numeric parameter, so it must convert to a number
        ' for the insert to succeed.
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ut.SaveTestBillHistory("Biochemical Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
    End Sub
    ''' <summary>
    ''' Only the date and lab number change here. The row is matched on patient name, test id and
    ''' test name, so it is found only if lblname still equals the stored patient name.
    ''' </summary>
    Public Sub UpdateTestHistory()
        Dim sql As String
        Dim ut As New Utilities

        sql = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = txtlabno.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Biochemical Test"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ut.UpdateTestBillHistory("Biochemical Test", lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text) 'TESTBILLHISTORY
    End Sub
    ''' <summary>
    ''' The id and name are set first so the gender lookup and the reload can use them.
    ''' GetReportDetails then overwrites the fields, including lblname, from the stored row, and
    ''' only after that is the mode switched to "Edit".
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
    ''' Columns are read by ordinal, so this relies on Biochemical's column order matching the
    ''' insert list: TestId at 0, TestDate at 1, results from 2 to 26, PatientName at 27 and DocName
    ''' at 28.
    ''' </summary>
    Public Sub GetReportDetails(ByVal testid As String)
        Dim ut As New Utilities

        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand("Select * from [Biochemical] Where TestId=@id", con)
        cmd.Parameters.Add("@id", OleDb.OleDbType.VarChar).Value = testid

        Try
            con.Open()
            dr = cmd.ExecuteReader
            ' When no row matches, every field keeps whatever it showed before the call.
            If dr.HasRows Then
                ' If several rows match, each one overwrites the fields in turn, so the last row
                ' read is what the form shows.
                While dr.Read
                    lbltestid.Text = dr.Item(0).ToString
                    ' Setting Value raises testdate_ValueChanged, which regenerates the lab number
                    ' only while lblaction reads "New". OpenForEdit sets "Edit" only after this
                    ' load returns.
                    testdate.Value = dr.Item(1)
                    txtglufast.Text = dr.Item(2).ToString
                    txtglupgpl.Text = dr.Item(3).ToString
                    txturea.Text = dr.Item(4).ToString
                    txtcreatinine.Text = dr.Item(5).ToString
                    txtbun.Text = dr.Item(6).ToString
                    txtcholesterol.Text = dr.Item(7).ToString
                    txtsgot.Text = dr.Item(8).ToString
                    txtckmb.Text = dr.Item(9).ToString
                    txthdl.Text = dr.Item(10).ToString
                    txttri.Text = dr.Item(11).ToString
                    txtsgpt.Text = dr.Item(12).ToString
                    txttotal.Text = dr.Item(13).ToString
                    txtdirect.Text = dr.Item(14).ToString
                    txtindirect.Text = dr.Item(15).ToString
                    txtalk.Text = dr.Item(16).ToString
                    txtserum.Text = dr.Item(17).ToString
                    txtalbumin.Text = dr.Item(18).ToString
                    txtglobulin.Text = dr.Item(19).ToString
                    txtagratio.Text = dr.Item(20).ToString
                    txtldh.Text = dr.Item(21).ToString
                    txtamylase.Text = dr.Item(22).ToString
                    txturicacid.Text = dr.Item(23).ToString
                    txtphosphorous.Text = dr.Item(24).ToString
                    txtcalcium.Text = dr.Item(25).ToString
                    txtgt.Text = dr.Item(26).ToString
                    lblname.Text = dr.Item(27).ToString 'patient name
                    lbldoc.Text = dr.Item(28).ToString 'doc name
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub btnclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The panel's lists are refilled on each open and preselected with the form's current patient
    ''' and doctor. The id and date are copied into the panel's own controls, which UpdateTransfer
    ''' reads.
    ''' </summary>
    Private Sub btntransfer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btntransfer.Click
        Dim ut As New Utilities

        paneltransfer.Visible = True
        ut.GetPatients(listpatient)
        ut.GetDoctors(listdoctors)

        listpatient.SelectedItem = lblname.Text
        listdoctors.SelectedItem = lbldoc.Text
        lbltestidtr.Text = lbltestid.Text
        testdatetr.Text = testdate.Text
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        paneltransfer.Visible = False
    End Sub

    Private Sub btndone_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btndone.Click
        ' A new report has no rows to move yet: it takes the chosen patient, doctor and date, and
        ' Save inserts it under them.
        If lblaction.Text = "New" Then
            ' The chosen list items are copied into the labels, and gender is looked up again for
            ' the new patient. Setting Value on the date also refreshes the lab number, because
            ' the mode is "New".
            lblname.Text = listpatient.SelectedItem
            lblgender.Text = New Utilities().GetPatientGender(lblname.Text)
            lbldoc.Text = listdoctors.SelectedItem
            testdate.Value = testdatetr.Value
            paneltransfer.Visible = False
            Exit Sub
        End If
        ' For any mode other than "New", the stored rows are rewritten first. The form is then
        ' reloaded from the database under the newly chosen patient, so its labels and fields
        ' match what was saved.
        UpdateTransfer()
        OpenForEdit(lbltestidtr.Text, listpatient.SelectedItem)
    End Sub
    ''' <summary>
    ''' Three separate updates, each with its own Try block and no shared transaction, so each runs
    ''' even if an earlier one failed. The panel hides after any one of them succeeds and stays
    ''' visible only if all three fail.
    ''' </summary>
    Public Sub UpdateTransfer()
        Dim sql As String
        Dim ut As New Utilities

        sql = "Update [Biochemical] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        ' The transfer date picker's text and the list selections are used here, not the main
        ' form's labels, which still hold the old patient and doctor.
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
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

        ' Unlike UpdateTestHistory, this matches on test id and test name only, so the row is
        ' still found while its patient name is being changed.
        sql = "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Biochemical Test"

        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            paneltransfer.Visible = False
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try

        ' The bill-history row is updated directly here with the same three values and the same id
        ' and name match.
        sql = "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)

        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = "Biochemical Test"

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
    ''' The receipt is printed only if the user answers Yes. The report itself is always attempted
    ''' afterward, even when the receipt is skipped.
    ''' </summary>
    Public Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim ut As New Utilities
        If MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ut.PrintReceipt(patient, testid, "Biochemical Test", Nothing)
        End If

        Dim retval As String = ut.GetPrintPref()
        ' The Lab header subreport gets data only under the "Blank" print preference; any other
        ' value leaves it unbound.
        If retval = "Blank" Then
            GetReportHead()
        End If

        'analyser
        Dim txtanaobj As TextObject
        txtanaobj = rpt.ReportDefinition.ReportObjects.Item("txtanalyser")
        txtanaobj.Text = ut.GetAnalyser("Chem")

        Dim myDS As DataSet1 = New DataSet1

        con = New OleDbConnection(ut.DBStr)
        ' The inner join on PatientName means a test whose patient has no Patient row returns no
        ' rows. Rows(0) then throws, the error is shown, and nothing is printed.
        cmd = New OleDbCommand("SELECT b.TestId, b.TestDate, b.GluFast, b.GluPGPL, b.BUrea, b.SCreatinine, b.BUN, b.SCholesterol, b.SGOT, b.CKMB, b.HDL, b.STri, b.SGPT, b.Total, b.Direct, b.Indirect, b.AlkPhosphtase, b.SerumProtein, b.Albumin, b.Globulin, b.AGRatio, b.LDH, b.Amylase, b.UricAcid, b.Phosphorous, b.Calcium, b.GT, b.DocName, p.PatientName, p.Gender, p.BloodGroup FROM Biochemical b, Patient p where b.PatientName=p.PatientName and b.TestId=@testid", con)
        ' The id is bound as BigInt to match TestId, the same way the insert and update methods
        ' bind it.
        cmd.Parameters.Add("@testid", OleDb.OleDbType.BigInt).Value = testid

        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(myDS, "Biochemical")
            Dim myCurrentRow As DataRow = myDS.Tables("Biochemical").Rows(0)

            'labno
            Dim txtoblabno As TextObject
            txtoblabno = rpt.ReportDefinition.ReportObjects.Item("txtlabno")
            ' The lab number is looked up by test id, test name and the stored test date. The date
            ' is converted to text and back to a Date for the call.
            txtoblabno.Text = ut.GetLabNo(CStr(testid), "Biochemical Test", CDate(myCurrentRow("TestDate").ToString))

            rpt.SetDataSource(myDS)
            ' The report logs on as Admin with the password from application settings before it
            ' verifies the data source against the filled dataset.
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' Prints one uncollated copy; start and end pages of 0 send all pages.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the "ReportHead.rpt" subreport of the shared rpt to all rows of the Lab table. This
    ''' must run before PrintReport prints for the header to carry data.
    ''' </summary>
    Public Sub GetReportHead()
        Dim myDS As DataSet1 = New DataSet1
        Dim ut As New Utilities

        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)

        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(myDS, "Lab")
            Dim subrpt As ReportDocument

            subrpt = rpt.OpenSubreport("ReportHead.rpt")
            subrpt.SetDataSource(myDS)

            con.Close()

        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only a new report gets a lab number generated from the picked date's text. In Edit mode,
    ''' date changes leave the lab number box untouched.
    ''' </summary>
    Private Sub testdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdate.ValueChanged
        If lblaction.Text = "New" Then
            Dim ut As New Utilities
            txtlabno.Text = ut.NewLabNo(testdate.Text)
        End If
    End Sub
End Class
