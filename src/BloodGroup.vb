Imports System.Data.OleDb

''' <summary>
''' Blood group test: Main fills in the patient's name, gender and, when known, the group. Save &amp;
''' Print writes the chosen group to the patient's record and prints it.
''' </summary>
Public Class BloodGroup
    ''' <summary>
    ''' These fields are shared by SaveBloodGroup and PrintReport. Each call creates a fresh
    ''' connection, command and adapter, so neither method relies on what the other left behind.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' A single report instance lives as long as the form. PrintReport sets its data sources on
    ''' each call before printing.
    ''' </summary>
    Dim rpt As New BloodGroup_RPT

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub btnsaveprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsaveprint.Click
        ' SelectedIndex is -1 when no group is chosen. In that case nothing is saved or printed.
        If cbbloodgroup.SelectedIndex = -1 Then
            MsgBox("Please Choose Patient's Blood Group", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' Printing runs only after the update succeeds. The form then closes even if printing
        ' failed, because PrintReport shows its own errors and returns normally.
        If SaveBloodGroup() Then
            PrintReport(lblname.Text)
            Me.Close()
        End If
    End Sub

    Public Function SaveBloodGroup() As Boolean
        Dim u As New Utilities
        con = New OleDbConnection(u.DBStr)
        ' The row is matched by name, so every patient with this exact name gets the group. If no
        ' row matches, the update changes nothing and the method still returns True.
        cmd = New OleDbCommand("Update [Patient] SET BloodGroup=@blood where PatientName=@pname", con)
        cmd.Parameters.Add("@blood", OleDbType.VarChar).Value = cbbloodgroup.SelectedItem
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = lblname.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Public Sub PrintReport(ByVal patient As String)
        Dim u As New Utilities
        Dim ds As New DataSet1
        con = New OleDbConnection(u.DBStr)
        cmd = New OleDbCommand("Select PatientName,Gender,BloodGroup from [Patient] where PatientName=@pname", con)
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        Try
            da = New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(ds, "Patient")
            ' Only the "Blank" print preference fills the ReportHead.rpt subreport, using the
            ' lab's row from Lab. With any other preference the subreport gets no data source
            ' here.
            If u.GetPrintPref = "Blank" Then
                da = New OleDbDataAdapter("select * from [Lab]", con)
                Dim head As New DataSet1
                da.Fill(head, "Lab")
                rpt.OpenSubreport("ReportHead.rpt").SetDataSource(head)
            End If
            rpt.SetDataSource(ds)
            rpt.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            rpt.VerifyDatabase()
            rpt.Refresh()
            ' Prints one uncollated copy. Crystal treats a start page and end page of 0 as all
            ' pages.
            rpt.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
