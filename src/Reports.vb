' Builds one of five Crystal reports from an OLE DB database and shows it in the form's viewer.
' Picking a report type reshapes the filter controls. The Get button then validates the choices,
' creates the matching report into the shared rpt field, optionally fills its header subreport
' from the Lab table, and calls the loader for that type. Each loader writes the date-range text
' objects, runs a parameterized query into a DataSet1 table and binds it to rpt before handing rpt
' to the viewer. The connection, command and adapter fields are overwritten by the header step and
' by every loader, so these calls run one after another.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb
Public Class Reports

#Region "Variables"
    ''' <summary>
    ''' Reassigned by every loader and by GetReportHead; each call wraps a fresh adapter around the
    ''' command it just built.
    ''' </summary>
    Private da As OleDbDataAdapter
    Private con As OleDbConnection
    Private cmd As OleDbCommand
    Private uti As New Utilities
    ''' <summary>
    ''' Set by btngetit_Click before any loader runs. The loaders look up text objects in it and
    ''' bind data to it, so it must already hold the report that matches the chosen type.
    ''' </summary>
    Private rpt As ReportDocument
#End Region

    ''' <summary>
    ''' Dispatches on the report type index: 0 doctor patient count, 1 patient list by blood group,
    ''' 2 test report over dates, 3 doctor test report, 4 header only. Types 0, 1 and 3 need a real
    ''' choice in cbdocbg, so an empty selection or the dashed separator entry stops with a message
    ''' and no report is built.
    ''' </summary>
    Private Sub btngetit_Click(sender As System.Object, e As System.EventArgs) Handles btngetit.Click
        If cbreporttype.SelectedIndex = -1 Then
            MsgBox("Please Select Report Type", MsgBoxStyle.Information)
        ElseIf cbreporttype.SelectedIndex = 0 Then
            If cbdocbg.SelectedIndex = -1 Or cbdocbg.SelectedItem = "--------------------" Then
                MsgBox("Please Select Doctor", MsgBoxStyle.Information)
            Else
                rpt = New DocPatient_Count
                ' The header subreport is filled only when the print preference is exactly
                ' "Blank"; otherwise this form gives it no data.
                If uti.GetPrintPref = "Blank" Then
                    Call GetReportHead(rpt)
                End If
                Call GetDocPatientReport(cbdocbg.SelectedItem)
            End If
        ElseIf cbreporttype.SelectedIndex = 1 Then
            If cbdocbg.SelectedIndex = -1 Or cbdocbg.SelectedItem = "--------------------" Then
                MsgBox("Pleease Select Blood Group", MsgBoxStyle.Information)
            Else
                rpt = New Patient_List
                If uti.GetPrintPref = "Blank" Then
                    Call GetReportHead(rpt)
                End If
                Call GetPatientList(cbdocbg.SelectedItem)
            End If
        ElseIf cbreporttype.SelectedIndex = 2 Then
            rpt = New TestWise
            If uti.GetPrintPref = "Blank" Then
                Call GetReportHead(rpt)
            End If
            Call GetTestReport()
        ElseIf cbreporttype.SelectedIndex = 3 Then
            If cbdocbg.SelectedIndex = -1 Or cbdocbg.SelectedItem = "--------------------" Then
                MsgBox("Please Select Doctor", MsgBoxStyle.Information)
            Else
                rpt = New DoctorWise
                If uti.GetPrintPref = "Blank" Then
                    Call GetReportHead(rpt)
                End If
                Call GetDocTestReport(cbdocbg.SelectedItem)
            End If
        ElseIf cbreporttype.SelectedIndex = 4 Then
            ' Type 4 fills the header unconditionally and has no loader, so the logon, verify and
            ' refresh steps are done here; con is the connection GetReportHead created.
            rpt = New Header_RPT
            Call GetReportHead(rpt)
            Try
                rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
                rpt.VerifyDatabase()
                rpt.Refresh()
                CrystalReportViewer1.ReportSource = rpt
                con.Close()
            Catch ex As Exception
                con.Close()
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Fills TestHistory rows whose TestDate lies within the two pickers' range, both ends
    ''' included. These are rows for one doctor, or for every doctor when doc is "All". Both text
    ''' objects must exist under these names in the report definition.
    ''' </summary>
    Sub GetDocPatientReport(doc As String)
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        Dim sqlqrys As String = String.Empty
        Dim txtobj As TextObject
        txtobj = rpt.ReportDefinition.ReportObjects("txtdaterange")
        txtobj.Text = "From : " + datefrom.Text + " " + "To : " + dateto.Text

        txtobj = rpt.ReportDefinition.ReportObjects("txtreportfooter")
        txtobj.Text = "No. of patients refered From : " & datefrom.Text & " To : " & dateto.Text


        If doc = "All" Then
            sqlqrys = "select * from [TestHistory] where [TestDate] >= @fromdate And [TestDate] <= @todate"
            cmd = New OleDbCommand(sqlqrys, con)

            ' OLE DB binds parameters by position, not by name, so each Add must follow the order
            ' of the placeholders in the SQL; here from comes before to.
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Text

            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Text

        Else
            sqlqrys = "select * from [TestHistory] where DocName=@dname and [TestDate] >= @fromdate And [TestDate] <= @todate"
            cmd = New OleDbCommand(sqlqrys, con)
            ' DocName is the first placeholder in this query, so @dname is added first; swapping
            ' the Adds would bind the doctor name to the from-date placeholder.
            cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = doc
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Text

            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Text
        End If
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ' Turned off so the typed set accepts rows into this one table while its other tables
            ' stay empty, without its constraints being checked.
            ds.EnforceConstraints = False
            ' The table name must match the DataSet1 table the report reads, or the rows land in a
            ' new table the report never sees.
            da.Fill(ds, "TestHistory")
            ' Data is bound before logon, verify and refresh, and the viewer gets the report only
            ' after refresh. If any step throws, the viewer keeps showing the previous report.
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same flow as GetDocPatientReport, but it reads TestBillHistory and sets only the date-range
    ''' text, not a footer.
    ''' </summary>
    Sub GetDocTestReport(doc As String)
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        Dim sqlqrys As String = String.Empty
        Dim txtobj As TextObject
        txtobj = rpt.ReportDefinition.ReportObjects("txtdaterange")
        txtobj.Text = "From : " + datefrom.Text + " " + "To : " + dateto.Text
        If doc = "All" Then
            sqlqrys = "select * from [TestBillHistory] where [TestDate] >= @fromdate And [TestDate] <= @todate"
            cmd = New OleDbCommand(sqlqrys, con)
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Text
            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Text
        Else
            sqlqrys = "select * from [TestBillHistory] where DocName=@dname and [TestDate] >= @fromdate And [TestDate] <= @todate"
            cmd = New OleDbCommand(sqlqrys, con)
            cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = doc
            cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Text
            cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Text
        End If
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "TestBillHistory")
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' No doctor filter: every TestBillHistory row in the date range is filled into the table of
    ''' the same name.
    ''' </summary>
    Sub GetTestReport()
        Dim ds As New DataSet1()
        con = New OleDbConnection(uti.DBStr)
        Dim sqlqrys As String = String.Empty
        Dim txtobj As TextObject
        txtobj = rpt.ReportDefinition.ReportObjects("txtdaterange")
        txtobj.Text = "From : " + datefrom.Text + " " + "To : " + dateto.Text
        sqlqrys = "select * from [TestBillHistory] where [TestDate] >= @fromdate And [TestDate] <= @todate"
        cmd = New OleDbCommand(sqlqrys, con)
        cmd.Parameters.Add("@fromdate", OleDbType.Date).Value = datefrom.Text
        cmd.Parameters.Add("@todate", OleDbType.Date).Value = dateto.Text

        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "TestBillHistory")
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads Patient with no date filter, which is why the pickers are disabled for this type. For
    ''' example, "O +" yields the rows whose BloodGroup equals "O +", "All" returns every patient,
    ''' and "Not Available" is matched as literal text.
    ''' </summary>
    Sub GetPatientList(bg As String)
        Dim ds As New DataSet1
        con = New OleDbConnection(uti.DBStr)
        Dim sqlqrys As String = String.Empty
        If bg = "All" Then
            sqlqrys = "select * from [Patient]"
            cmd = New OleDbCommand(sqlqrys, con)
        Else
            sqlqrys = "select * from [Patient] where BloodGroup=@bg"
            cmd = New OleDbCommand(sqlqrys, con)
            cmd.Parameters.Add("@bg", OleDbType.VarChar).Value = bg
        End If
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "Patient")
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            CrystalReportViewer1.ReportSource = rpt
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the Lab table into a fresh DataSet1 and binds it to the subreport named ReportHead.rpt
    ''' inside rp, so any report passed here must embed a subreport by that name. A local Utilities
    ''' instance supplies the connection string instead of the field.
    ''' </summary>
    Sub GetReportHead(ByRef rp As ReportDocument)
        Dim ds As New DataSet1
        Dim uti As New Utilities
        con = New OleDbConnection(uti.DBStr)
        cmd = New OleDbCommand("select * from [Lab]", con)
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            ds.EnforceConstraints = False
            da.Fill(ds, "Lab")
            ' Only the subreport is bound here; the main report's data source is set afterwards by
            ' the loader.
            rp.OpenSubreport("ReportHead.rpt").SetDataSource(ds)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub btnclose_Click(sender As System.Object, e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reshapes the filter controls for the chosen type. The doctor types reload cbdocbg from the
    ''' database, type 1 replaces its entries with fixed blood groups and disables the dates, and
    ''' type 2 disables cbdocbg. Index 4 has no branch, so the controls keep whatever state the
    ''' previous type left.
    ''' </summary>
    Private Sub cbreporttype_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbreporttype.SelectedIndexChanged
        If cbreporttype.SelectedIndex = 0 Then
            lbl.Text = "Doctor"
            uti.GetDoctors(cbdocbg)
            datefrom.Enabled = True
            dateto.Enabled = True
            cbdocbg.Visible = True
            lbl.Visible = True
            cbdocbg.Enabled = True
        ElseIf cbreporttype.SelectedIndex = 1 Then
            cbdocbg.Enabled = True

            datefrom.Enabled = False
            dateto.Enabled = False
            lbl.Text = "Blood Group"

            ' The list puts "All" at index 0 and the dashed separator at index 1; the separator
            ' text must equal the string btngetit_Click rejects.
            cbdocbg.Items.Clear()
            cbdocbg.Items.Add("All")
            cbdocbg.Items.Add("--------------------")
            cbdocbg.Items.Add("Not Available")
            cbdocbg.Items.Add("O +")
            cbdocbg.Items.Add("O -")
            cbdocbg.Items.Add("A +")
            cbdocbg.Items.Add("A -")
            cbdocbg.Items.Add("B +")
            cbdocbg.Items.Add("B -")
            cbdocbg.Items.Add("AB +")
            cbdocbg.Items.Add("AB -")
            cbdocbg.Visible = True
            lbl.Visible = True
        ElseIf cbreporttype.SelectedIndex = 2 Then
            ' The combo is disabled but not hidden, and its previous items remain; the test report
            ' does not read it.
            cbdocbg.Enabled = False
            lbl.Text = "Doctor"
            datefrom.Enabled = True
            dateto.Enabled = True
        ElseIf cbreporttype.SelectedIndex = 3 Then
            cbdocbg.Enabled = True
            lbl.Text = "Doctor"
            uti.GetDoctors(cbdocbg)
            datefrom.Enabled = True
            dateto.Enabled = True
            cbdocbg.Visible = True
            lbl.Visible = True
        End If
    End Sub
End Class
