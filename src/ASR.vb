Imports System.Data.OleDb

Partial Public Class ASR

    ''' <summary>
    ''' The connection, command, reader and adapter are shared fields. Each database method replaces
    ''' con and cmd with new ones before using them, so no method depends on what an earlier call
    ''' left behind.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter

    ''' <summary>
    ''' One report instance lasts as long as the form. GetReportHead fills its header subreport, and
    ''' PrintReport then fills, refreshes and prints it.
    ''' </summary>
    Dim rpt As New ASR_RPT

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' This key goes to every Utilities call and is matched against the TestName column of
    ''' TestHistory and TestBillHistory in UpdateTransfer.
    ''' </summary>
    Private Const TestName As String = "Antibiotic Sensitivity Test"

    ''' <summary>The 54 antibiotic results, t1 to t54, in the order of the ASR table's columns.</summary>
    Private Function Results() As TextBox()
        ' Finds t1 to t54 by name anywhere in the control tree and takes the first match for each.
        ' The array order ties each box to column Ti and parameter @ti. If a box cannot be found,
        ' the (0) index throws.
        Return Enumerable.Range(1, 54).Select(Function(i) CType(Me.Controls.Find("t" & i, True)(0), TextBox)).ToArray()
    End Function

    Private Sub ASR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ut As New Utilities
        ' Mono scales the table with the font but not its absolute columns and rows; as shares of the table they keep every field inside it.
        For Each style As ColumnStyle In TableLayoutPanel1.ColumnStyles
            style.SizeType = SizeType.Percent
        Next
        For Each style As RowStyle In TableLayoutPanel1.RowStyles
            style.SizeType = SizeType.Percent
        Next
        ' OpenForEdit sets the label to Edit, and in that case the stored rate for this id and
        ' patient is fetched. Any other value is treated as a new report, which takes the next
        ' free id for the ASR table and the default rate.
        If lblaction.Text = "Edit" Then
            txtrate.Text = ut.GetTestRate(TestName, lbltestid.Text, lblname.Text)
        Else
            lbltestid.Text = ut.GetNextTestId(ut.GetTableName(TestName)).ToString
            txtrate.Text = ut.GetTestRate(TestName)
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click, btnsaveprint.Click
        Dim ut As New Utilities
        ' Shortcuts are expanded in all 54 results and in culture, organism and remark before
        ' anything is written, so the database stores the expanded text.
        For Each box As TextBox In Results().Concat({txtculture, txtorg, txtremark})
            ut.ResolveShortcuts(box)
        Next
        ' Only New and Edit write anything; any other action returns without saving or closing.
        ' The history and bill rows are written only after the ASR write returns True, so a failed
        ' insert or update leaves them untouched.
        If lblaction.Text = "New" Then
            If Not SaveReport() Then Exit Sub
            ut.SaveTestHistory(TestName, lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtlabno.Text)
            ut.SaveTestBillHistory(TestName, lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
        ElseIf lblaction.Text = "Edit" Then
            If Not UpdateReport() Then Exit Sub
            ut.UpdateTestHistory(TestName, lbltestid.Text, testdate.Text, lblname.Text, txtlabno.Text)
            ut.UpdateTestBillHistory(TestName, lbltestid.Text, testdate.Text, lblname.Text, lbldoc.Text, txtrate.Text)
        Else
            Exit Sub
        End If
        ' Both buttons share this handler. Only the save-and-print button prints, and it uses the
        ' id that was just written.
        If sender Is btnsaveprint Then PrintReport(CLng(lbltestid.Text), lblname.Text)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Inserts a new row under the TestId that ASR_Load placed in lbltestid.
    ''' </summary>
    Public Function SaveReport() As Boolean
        Return WriteReport("Insert into [ASR](TestDate,Culture,Organism,Remark,T1,T2,T3,T4,T5,T6,T7,T8,T9,T10,T11,T12,T13,T14,T15,T16,T17,T18,T19,T20,T21,T22,T23,T24,T25,T26,T27,T28,T29,T30,T31,T32,T33,T34,T35,T36,T37,T38,T39,T40,T41,T42,T43,T44,T45,T46,T47,T48,T49,T50,T51,T52,T53,T54,PatientName,DocName,TestId) values (@testdate,@culture,@org,@remark,@t1,@t2,@t3,@t4,@t5,@t6,@t7,@t8,@t9,@t10,@t11,@t12,@t13,@t14,@t15,@t16,@t17,@t18,@t19,@t20,@t21,@t22,@t23,@t24,@t25,@t26,@t27,@t28,@t29,@t30,@t31,@t32,@t33,@t34,@t35,@t36,@t37,@t38,@t39,@t40,@t41,@t42,@t43,@t44,@t45,@t46,@t47,@t48,@t49,@t50,@t51,@t52,@t53,@t54,@pname,@docname,@testid)")
    End Function

    ''' <summary>
    ''' Rewrites every field except TestId, which only selects the row. Its parameter is still added
    ''' last, matching the shared order in WriteReport.
    ''' </summary>
    Public Function UpdateReport() As Boolean
        Return WriteReport("Update [ASR] SET TestDate=@testdate,Culture=@culture,Organism=@org,Remark=@remark,T1=@t1,T2=@t2,T3=@t3,T4=@t4,T5=@t5,T6=@t6,T7=@t7,T8=@t8,T9=@t9,T10=@t10,T11=@t11,T12=@t12,T13=@t13,T14=@t14,T15=@t15,T16=@t16,T17=@t17,T18=@t18,T19=@t19,T20=@t20,T21=@t21,T22=@t22,T23=@t23,T24=@t24,T25=@t25,T26=@t26,T27=@t27,T28=@t28,T29=@t29,T30=@t30,T31=@t31,T32=@t32,T33=@t33,T34=@t34,T35=@t35,T36=@t36,T37=@t37,T38=@t38,T39=@t39,T40=@t40,T41=@t41,T42=@t42,T43=@t43,T44=@t44,T45=@t45,T46=@t46,T47=@t47,T48=@t48,T49=@t49,T50=@t50,T51=@t51,T52=@t52,T53=@t53,T54=@t54,PatientName=@pname,DocName=@docname where TestId=@testid")
    End Function

    ''' <summary>Both queries take the same values in the same order, as OleDb binds them by position.</summary>
    Private Function WriteReport(ByVal sql As String) As Boolean
        Dim ut As New Utilities
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand(sql, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdate.Text
        cmd.Parameters.Add("@culture", OleDbType.VarChar).Value = txtculture.Text
        cmd.Parameters.Add("@org", OleDbType.VarChar).Value = txtorg.Text
        cmd.Parameters.Add("@remark", OleDbType.VarChar).Value = txtremark.Text
        ' Box names give @t1 to @t54 in order, which matches the placeholder sequence in both
        ' statements.
        For Each box As TextBox In Results()
            cmd.Parameters.Add("@" & box.Name, OleDbType.VarChar).Value = box.Text
        Next
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = lbldoc.Text
        ' CLng runs before the Try, so a non-numeric id goes to the caller instead of the message
        ' box.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestid.Text)
        ' Any failure shows the full exception text and returns False, which makes btnsave_Click
        ' stop before the history writes.
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Sets the id and patient, loads everything else from the ASR row, then marks the form as
    ''' Edit. Gender comes from the patient record, not from the report row.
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
    ''' Reads the report by position: TestId, TestDate, Culture, Organism, Remark, T1 to T54,
    ''' PatientName, DocName.
    ''' </summary>
    Public Sub GetReportDetails(ByVal testid As String)
        Dim ut As New Utilities
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand("Select * from [ASR] Where TestId=@id", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = testid
        Try
            con.Open()
            dr = cmd.ExecuteReader
            ' If no row matches, the loop never runs and the fields keep their current values. If
            ' several rows match, the last one wins.
            While dr.Read
                lbltestid.Text = dr.Item(0).ToString
                testdate.Value = dr.Item(1)
                txtculture.Text = dr.Item(2).ToString
                txtorg.Text = dr.Item(3).ToString
                txtremark.Text = dr.Item(4).ToString
                Dim boxes As TextBox() = Results()
                For i As Integer = 0 To 53
                    boxes(i).Text = dr.Item(5 + i).ToString
                Next
                lblname.Text = dr.Item(59).ToString
                lbldoc.Text = dr.Item(60).ToString
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btntransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntransfer.Click
        Dim ut As New Utilities
        ' Opens the transfer panel with the current patient, doctor, id and date already chosen,
        ' after reloading both lists from the database.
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

    ''' <summary>
    ''' For a saved report, the move is written to all three tables, and the form is then reloaded
    ''' from the database under the chosen patient, which puts it back into Edit mode.
    ''' </summary>
    Private Sub btndone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndone.Click
        ' A new report has no rows to move yet: it takes the chosen patient, doctor and date, and
        ' Save inserts it under them.
        If lblaction.Text = "New" Then
            lblname.Text = listpatient.SelectedItem
            lblgender.Text = New Utilities().GetPatientGender(lblname.Text)
            lbldoc.Text = listdoctors.SelectedItem
            ' In New mode this assignment also fires testdate_ValueChanged, which gives a new lab
            ' number for the chosen date.
            testdate.Value = testdatetr.Value
            paneltransfer.Visible = False
            Exit Sub
        End If
        UpdateTransfer()
        OpenForEdit(lbltestidtr.Text, listpatient.SelectedItem)
    End Sub

    ''' <summary>
    ''' Moves the report to the chosen patient, doctor and date in ASR, TestHistory and
    ''' TestBillHistory; the first update has no TestName placeholder, so its last value is unused.
    ''' </summary>
    Public Sub UpdateTransfer()
        Dim ut As New Utilities
        ' Each statement gets its own connection and the same five values. If one statement fails,
        ' a message is shown and the loop continues with the next table.
        For Each sql As String In {"Update [ASR] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid",
                                   "Update [TestHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname",
                                   "Update [TestBillHistory] SET TestDate=@testdate, PatientName=@pname, DocName=@dname where TestId=@testid and TestName=@testname"}
            con = New OleDbConnection(ut.DBStr)
            cmd = New OleDbCommand(sql, con)
            cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testdatetr.Text
            cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = listpatient.SelectedItem
            cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = listdoctors.SelectedItem
            cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(lbltestidtr.Text)
            cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = TestName
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
                ' The panel hides after any statement succeeds, so a later failure still leaves it
                ' hidden.
                paneltransfer.Visible = False
            Catch ex As Exception
                MsgBox(ex.ToString)
                con.Close()
            End Try
        Next
    End Sub

    Public Sub PrintReport(ByVal testid As Long, ByVal patient As String)
        Dim ut As New Utilities
        ' The receipt prompt comes first and is separate from the report print that follows it.
        If MessageBox.Show("Do you want print receipt?", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ut.PrintReceipt(patient, CStr(testid), TestName, Nothing)
        End If
        ' With the Blank preference, the header subreport is filled with the Lab table before the
        ' main report is printed.
        If ut.GetPrintPref() = "Blank" Then
            GetReportHead()
        End If

        Dim ds As New DataSet1
        con = New OleDbConnection(ut.DBStr)
        ' Joins on patient name to add gender and blood group. A report whose patient has no
        ' Patient row returns no rows, so Rows(0) throws and the error goes to the message box.
        cmd = New OleDbCommand("SELECT a.*, p.Gender, p.BloodGroup FROM ASR a, Patient p where a.PatientName=p.PatientName and a.TestId=@testid", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "ASR")
            Dim row As DataRow = ds.Tables("ASR").Rows(0)
            Dim labno As CrystalDecisions.CrystalReports.Engine.TextObject = rpt.ReportDefinition.ReportObjects("txtlabno")
            ' The lab number is worked out from the id, the test name and the stored test date. It
            ' is written into the report's text object, not taken from the dataset.
            labno.Text = ut.GetLabNo(CStr(testid), TestName, CDate(row("TestDate").ToString))
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' Prints one uncollated copy; a start and end page of 0 print every page.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub GetReportHead()
        Dim ds As New DataSet1
        Dim ut As New Utilities
        con = New OleDbConnection(ut.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "Lab")
            ' The Lab rows go only to the header subreport; PrintReport sets the main report's
            ' data afterwards.
            rpt.OpenSubreport("ReportHead.rpt").SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub testdate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles testdate.ValueChanged
        ' A new report gets a fresh lab number each time its date changes. Edit mode keeps the
        ' stored number, since this branch is skipped.
        If lblaction.Text = "New" Then
            Dim ut As New Utilities
            txtlabno.Text = ut.NewLabNo(testdate.Text)
        End If
    End Sub

End Class
