Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every test label chooses its test by its own name ("test1" to "test30") and shows the doctor
    ''' list beside it; Enter or a double-click there opens the test for the selected patient.
    ''' </summary>
    Private Sub test_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles test1.Click, test2.Click, test3.Click, test4.Click, test5.Click, test6.Click, test7.Click, test8.Click, test9.Click, test10.Click, test11.Click, test12.Click, test13.Click, test14.Click, test15.Click, test16.Click, test17.Click, test18.Click, test19.Click, test20.Click, test21.Click, test22.Click, test23.Click, test24.Click, test25.Click, test26.Click, test27.Click, test28.Click, test29.Click, test30.Click, btnothertest.Click, btncustom.Click
        ' The cast gives access to the control's name and position for every sender, both the
        ' labels and the two buttons.
        Dim ctrl As Control = CType(sender, Control)
        ' The two buttons map to the fixed keys "OtherTest" and "CustomizedTest". Every other
        ' sender uses its control name, such as "test7", which is the value OpenTest_New and
        ' PrintTest match on. test is a Shared field, so the choice stays set until the next
        ' click.
        If sender Is btnothertest Then
            test = "OtherTest"
        ElseIf sender Is btncustom Then
            test = "CustomizedTest"
        Else
            test = ctrl.Name
        End If
        ' Converts the control's top-right corner to form coordinates, so the list opens just to
        ' its right. Example: an 80-wide label at (200, 150) gives (280, 150). With a 500-wide
        ' client area and a 250-wide list, X becomes Min(280, 250) = 250, which keeps the list
        ' inside the form.
        Dim beside As Point = Me.PointToClient(ctrl.PointToScreen(New Point(ctrl.Width, 0)))
        ShowDocList(Math.Min(beside.X, Me.ClientSize.Width - listdoctors.Width), Math.Min(beside.Y, Me.ClientSize.Height - listdoctors.Height))
    End Sub

    ''' <summary>Prints a saved report through its own form, chosen by test as OpenTest_Edit chooses it.</summary>
    Public Sub PrintTest(ByVal testid As Long, ByVal patient As String, ByVal testname As String)
        ' PrintTest chooses by the shared test field, not by a parameter. The 25 single-result
        ' cases only create the form, and the common call below prints it. The six Using cases
        ' print inside their own block with their own signature and leave form as Nothing. Values
        ' with no case, "test26" among them, print nothing.
        Dim form As SingleResultTest = Nothing
        Select Case test
            Case "test1" : form = New BloodUrine
            Case "test2" : form = New Blood
            Case "test3" : form = New Urine
            Case "test4" : form = New CSF
            Case "test5" : form = New Semen
            Case "test6" : form = New SerumLipid
            Case "test7" : form = New GlucoseTest
            Case "test8" : form = New Faeces
            Case "test9" : form = New Prothrombin
            Case "test10" : form = New Electrolyte
            Case "test11" : Using f As New Maleria : f.PrintReport(testid, patient) : End Using
            Case "test12" : form = New Australia
            Case "test13" : form = New RATest
            Case "test14" : form = New VDTest
            Case "test15" : form = New UrineforHCG
            Case "test16" : form = New HIV
            Case "test17" : form = New Tuberculin
            Case "test18" : form = New AntiStreptolysin
            Case "test19" : form = New Glycosylated
            Case "test20" : form = New Fluid
            Case "test21" : Using f As New Biochemical : f.PrintReport(testid, patient) : End Using
            Case "test22" : form = New CBC
            Case "test23" : form = New Haemoglobin
            Case "test24" : Using f As New SickleCells : f.PrintReport(testid, patient) : End Using
            Case "test25" : form = New ESR
            Case "test27" : form = New Dengue
            Case "test28" : form = New UrineProtein
            Case "test29" : form = New TFT
            Case "test30" : Using f As New ASR : f.PrintReport(testid, patient) : End Using
            Case "test31" : Using f As New CustomizedTest : f.PrintReport(testid, patient) : End Using
            ' An empty test prints through OtherTest, the only case that also receives testname.
            Case "" : Using f As New OtherTest : f.PrintReport(testid, patient, testname) : End Using
        End Select
        ' form is Nothing after a Using case or an unmatched value, so the shared print call and
        ' Dispose run only for the single-result cases.
        If form IsNot Nothing Then
            form.PrintReport(testid, patient)
            form.Dispose()
        End If
    End Sub

    ''' <summary>Removes a "TestId|TestName|Date" report from its table and from the history.</summary>
    Public Sub Removetest(ByVal item As String)
        Dim u As New Utilities
        ' Example: "42|Blood|..." gives testid 42 and testname "Blood". An item with no "|" or a
        ' non-numeric id throws here, and this method does not catch it.
        Dim parts() As String = item.Split("|"c)
        Dim testid As Long = CLng(parts(0))
        Dim testname As String = parts(1)
        Dim table As String = u.GetTableName(testname)
        ' The checks run in order. Defined tests go to RemoveDefinedTest, OtherTests rows are
        ' removed by both id and name, and every other test is removed from its own table by id
        ' alone.
        If u.IsDefinedTest(testname) Then
            u.RemoveDefinedTest(testname, testid)
        ElseIf table = "OtherTests" Then
            ' OtherTests holds many tests, each numbering its own ids.
            con = New OleDbConnection(u.DBStr)
            cmd = New OleDbCommand("Delete from [OtherTests] Where TestId=@testid and TestName=@testname", con)
            ' OleDb binds by position, so @testid must be added before @testname to match the
            ' order of the markers.
            cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
            cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testname
            Try
                con.Open()
                cmd.ExecuteNonQuery()
                con.Close()
            Catch ex As Exception
                con.Close()
                MsgBox(ex.ToString)
            End Try
        Else
            u.RemoveTest(table, testid)
        End If
        ' This runs after every branch. The OtherTests branch catches and shows its own error, so
        ' the history entry is still removed even when that delete fails.
        u.RemoveTestHistory(testname, testid)
    End Sub

    Private Sub btnprintbill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnprintbill.Click
        ' History items have the form "TestId|TestName|Date". parts(0) is the id and parts(1) is
        ' the test name.
        If listhistory.SelectedItem = Nothing Then Exit Sub
        Dim u As New Utilities
        Dim parts() As String = listhistory.SelectedItem.ToString.Split("|"c)
        Dim title As String = Nothing
        ' Only a "Customized Test" entry looks up a title by its id. Every other test passes
        ' Nothing as the title.
        If parts(1) = "Customized Test" Then title = u.GetTitle(parts(0))
        u.PrintReceipt(listpatient.SelectedItem, parts(0), parts(1), title)
    End Sub

    Private Sub btnremovepatient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremovepatient.Click
        If listpatient.SelectedItem = Nothing Then Exit Sub
        If MessageBox.Show("Do you really want to remove this patient", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' After the patient is removed, the list is reloaded, and the add-patient handler runs
            ' with the same sender and arguments.
            RemovePatient(listpatient.SelectedItem)
            Dim u As New Utilities
            u.GetPatients(listpatient)
            btnaddpatient_Click(sender, e)
        End If
    End Sub

    Private Sub btnremovereport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremovereport.Click
        ' Sends a synthetic Delete key to the history list's key handler, so the button and the
        ' Delete key remove a report the same way.
        listhistory_KeyDown(listhistory, New KeyEventArgs(Keys.Delete))
    End Sub

    Private Sub listhistory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listhistory.SelectedIndexChanged
        ' Selecting a history entry hides the doctor list, so a pending test choice is dropped.
        listdoctors.Visible = False
    End Sub

    Private Sub lblreports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblreports.Click
        Dim r As New Reports
        r.ShowDialog()
    End Sub

    Private Sub lbltestrates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbltestrates.Click
        Dim r As New TestRates
        r.ShowDialog()
    End Sub

    Private Sub lbltestparameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbltestparameters.Click
        Dim p As New TestParameters
        p.ShowDialog()
    End Sub

    Private Sub lblanalyser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblanalyser.Click
        Dim a As New Analyser
        a.ShowDialog()
    End Sub

    ''' <summary>Copies the database file to a file the user picks, or restores it from one.</summary>
    Private Sub lblbackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblbackup.Click
        Dim u As New Utilities
        ' Takes the file path from the connection string, from "Data Source=" up to the next ";".
        ' Example: "Provider=X;Data Source=lab.mdb;" gives "lab.mdb".
        Dim db As String = Regex.Match(u.DBStr, "Data Source=([^;]*)").Groups(1).Value
        ' Yes backs up, No restores, and Cancel does nothing.
        Select Case MessageBox.Show("Yes backs up the database, No restores it from a backup.", "Backup & Restore", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                Dim save As New SaveFileDialog With {.FileName = "PathoLab_backup.mdb"}
                If save.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The True argument overwrites an existing file at the chosen path.
                    IO.File.Copy(db, save.FileName, True)
                    MsgBox("Backup saved", MsgBoxStyle.Information)
                End If
            Case Windows.Forms.DialogResult.No
                Dim open As New OpenFileDialog
                If open.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The live database file is overwritten with the chosen file. The patient list
                    ' is then reloaded, so it shows the restored data.
                    IO.File.Copy(open.FileName, db, True)
                    MsgBox("Database restored", MsgBoxStyle.Information)
                    u.GetPatients(listpatient)
                End If
        End Select
    End Sub

    Private Sub piclogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles piclogo.Click
        ' Shows the product name and version taken from the application's assembly information.
        MsgBox(My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString, MsgBoxStyle.Information)
    End Sub
End Class
