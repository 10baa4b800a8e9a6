''' <summary>Main as the program starts it: patients, the test labels, the history and the links.</summary>
Public Class MainTests
    ''' <summary>
    ''' Show is called, not just New, so Load runs and the lists are filled from the database before
    ''' a test touches them.
    ''' </summary>
    Friend Shared Function StartMain() As Main
        Dim m As New Main
        m.Show()
        Return m
    End Function

    Friend Shared Sub AddPatient(ByVal m As Main, ByVal name As String)
        ' btnaddpatient comes first to put Main into add mode; the fixed gender, address and blood
        ' group are what later checks for "Female", "12 Hill Road" and "B +" in printouts rely on.
        m.btnaddpatient.PerformClick()
        m.txtname.Text = name
        m.rbfemale.Checked = True
        m.txtaddress.Text = "12 Hill Road"
        m.cbbloodgroup.SelectedItem = "B +"
        m.btnsave.PerformClick()
    End Sub

    Friend Shared Sub AddDoctor(ByVal m As Main, ByVal name As String)
        ' The handler is registered before the click on lbldoctors that opens Doctor; it adds one
        ' name and closes the form.
        WhenShown(Of Doctor)(Sub(d)
                                 d.txtdocname.Text = name
                                 d.btnadd.PerformClick()
                                 d.btnclose.PerformClick()
                             End Sub)
        Click(m.lbldoctors)
    End Sub

    ''' <summary>Opens a new report as the user does: the patient, the test's label, then Enter on the doctor.</summary>
    Friend Shared Sub OpenNew(ByVal m As Main, ByVal patient As String, ByVal label As Control)
        ' Callers register the report form's handler before calling this, because Enter on
        ' listdoctors is the step that opens the form.
        m.listpatient.SelectedItem = patient
        Click(label)
        Press(m.listdoctors, Keys.Enter)
    End Sub

    <Fact>
    Public Sub PatientsAreAddedRenamedFoundRefusedAndRemoved()
        Run(Sub()
                Dim m As Main = StartMain()
                ' With no lab name saved yet, the title ends with the lab's default name.
                Assert.EndsWith(" | Pathology Laboratory", m.Text)
                AddPatient(m, "Asha Rao")
                AddPatient(m, "Ravi Kumar")
                Assert.Equal({"Asha Rao", "Ravi Kumar"}, m.listpatient.Items.Cast(Of String))
                Assert.Equal("Female", New Utilities().GetPatientGender("Asha Rao"))

                m.listpatient.SelectedItem = "Ravi Kumar"
                m.btneditpatient.PerformClick()
                ' Renaming Ravi Kumar to an existing name is refused; Main stays in edit mode, so
                ' the next save renames him to Ravi Sharma.
                m.txtname.Text = "Asha Rao"
                m.btnsave.PerformClick()
                m.txtname.Text = "Ravi Sharma"
                m.btnsave.PerformClick()
                Assert.Equal({"Asha Rao", "Ravi Sharma"}, m.listpatient.Items.Cast(Of String))

                AddPatient(m, "Asha Rao")
                AddPatient(m, "")
                ' The first duplicate message comes from the refused rename, the second from
                ' adding Asha Rao again; the empty name gives the last one.
                Assert.Equal({"Patient Name already exists", "Patient Name already exists", "Please insert Patient's Name"}, Messages)

                ' Typing into txtname filters listpatient by substring: "sha" matches both "Asha
                ' Rao" and "Ravi Sharma", while "arm" matches only "Ravi Sharma".
                m.txtname.Text = "sha"
                Assert.Equal({"Asha Rao", "Ravi Sharma"}, m.listpatient.Items.Cast(Of String))
                m.txtname.Text = "arm"
                Assert.Equal({"Ravi Sharma"}, m.listpatient.Items.Cast(Of String))

                m.listpatient.SelectedItem = "Ravi Sharma"
                Answer("Yes")
                m.btnremovepatient.PerformClick()
                Assert.Equal({"Asha Rao"}, m.listpatient.Items.Cast(Of String))
            End Sub)
    End Sub

    <Fact>
    Public Sub AReportOpensFromItsLabelAndFromTheHistoryPrintsBillsAndIsRemoved()
        Run(Sub()
                Dim m As Main = StartMain()
                AddDoctor(m, "Dr. Mehta")
                AddPatient(m, "Asha Rao")
                WhenShown(Of Prothrombin)(Sub(f)
                                              f.txtresult.Text = "14 seconds"
                                              f.btnsave.PerformClick()
                                          End Sub)
                OpenNew(m, "Asha Rao", m.test9)
                m.btnrefresh.PerformClick()
                ' History entries are pipe-separated, with the lab number first and the test name
                ' second.
                Assert.StartsWith("1|Prothrombin Time|", m.listhistory.Items(0))

                Dim reopened As String = Nothing
                WhenShown(Of Prothrombin)(Sub(f)
                                              reopened = f.lbldoc.Text & "/" & f.txtresult.Text
                                              f.btnclose.PerformClick()
                                          End Sub)
                m.listhistory.SelectedIndex = 0
                Press(m.listhistory, Keys.Enter)
                ' The reopened form shows both the doctor chosen through OpenNew and the saved
                ' result.
                Assert.Equal("Dr. Mehta/14 seconds", reopened)

                ' No declines the receipt, so printed(0) is the report alone and printed(1) comes
                ' from btnprintbill.
                Answer("No")
                m.btnprintreport.PerformClick()
                m.btnprintbill.PerformClick()
                Dim printed() As String = Printouts()
                Assert.Contains("txttitle: Prothrombin Time", printed(0))
                Assert.Contains("txtlabno: 1", printed(0))
                Assert.Contains("| 14 seconds | Dr. Mehta | Asha Rao | Female | B +", printed(0))
                Assert.Contains("Report: BillReceipt.rpt", printed(1))
                Assert.Contains("Prothrombin Time | 1 |", printed(1))

                Answer("Yes")
                m.btnremovereport.PerformClick()
                Assert.Empty(m.listhistory.Items)
                ' With its only report removed, the next id for Prothrombin Time falls back to 1.
                Assert.Equal(1L, New Utilities().GetNextTestId("OtherTests", "Prothrombin Time"))
            End Sub)
    End Sub
    ''' <summary>
    ''' Three reports all get lab number 1, each in its own series, so deleting two must go by test
    ''' as well as by id.
    ''' </summary>
    <Fact>
    Public Sub RemovingAReportLeavesOtherReportsWithTheSameIdAlone()
        Run(Sub()
                Dim m As Main = StartMain()
                AddDoctor(m, "Dr. Mehta")
                AddPatient(m, "Asha Rao")
                WhenShown(Of Prothrombin)(Sub(f) f.btnsave.PerformClick())
                OpenNew(m, "Asha Rao", m.test9)
                WhenShown(Of Dengue)(Sub(f) f.btnsave.PerformClick())
                OpenNew(m, "Asha Rao", m.test27)
                WhenShown(Of Biochemical)(Sub(f) f.btnsave.PerformClick())
                OpenNew(m, "Asha Rao", m.test21)
                m.btnrefresh.PerformClick()
                For Each name As String In {"Dengue Test", "Biochemical Test"}
                    ' An entry is picked by the test name it contains, since every entry starts
                    ' with the same lab number 1.
                    m.listhistory.SelectedItem = m.listhistory.Items.Cast(Of String).First(Function(h) h.Contains(name))
                    Answer("Yes")
                    Press(m.listhistory, Keys.Delete)
                Next
                Assert.Equal({"Prothrombin Time"}, m.listhistory.Items.Cast(Of String).Select(Function(h) h.Split("|"c)(1)))
                Dim u As New Utilities
                ' Prothrombin Time's report 1 is still there, so its next id is 2, while the
                ' deleted series restart at 1.
                Assert.Equal(2L, u.GetNextTestId("OtherTests", "Prothrombin Time"))
                Assert.Equal(1L, u.GetNextTestId("OtherTests", "Dengue Test"))
                Assert.Equal(1L, u.GetNextTestId("Biochemical"))
            End Sub)
    End Sub
End Class
