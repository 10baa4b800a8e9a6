''' <summary>The screens the first commit already had, each job run from Main as a user runs it.</summary>
Public Class ScreenTests
    ''' <summary>
    ''' Two doctors and two patients, so the transfer tests have a second patient and a second
    ''' doctor to move a report to.
    ''' </summary>
    Private Shared Function SetUp() As Main
        Dim m As Main = MainTests.StartMain()
        MainTests.AddDoctor(m, "Dr. Mehta")
        MainTests.AddDoctor(m, "Dr. Shah")
        MainTests.AddPatient(m, "Asha Rao")
        MainTests.AddPatient(m, "Ravi Kumar")
        Return m
    End Function

    Private Shared Sub Raise(ByVal ctrl As Control, ByVal handler As String, ByVal e As EventArgs)
        ' The protected On… method is found and invoked by reflection, which raises the event the
        ' way user input would where PerformClick does not exist.
        ctrl.GetType.GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public).Invoke(ctrl, {e})
    End Sub

    ''' <summary>A control of a form by its name, for the parts that several forms share.</summary>
    Private Shared Function Part(ByVal f As Form, ByVal name As String) As Object
        ' Searches the whole control tree and takes the first match, so the name must exist on the
        ' form; an empty result throws.
        Return f.Controls.Find(name, True)(0)
    End Function

    ''' <summary>Reopens the first report in the history and runs act in its form.</summary>
    Private Shared Sub Reopen(Of T As Form)(ByVal m As Main, ByVal act As Action(Of T))
        ' The handler is registered before the Enter that opens the form; refresh reloads the
        ' history for the patient selected in Main, and index 0 is its first entry.
        WhenShown(Of T)(act)
        m.btnrefresh.PerformClick()
        m.listhistory.SelectedIndex = 0
        Press(m.listhistory, Keys.Enter)
    End Sub

    ''' <summary>
    ''' A report of a form with a transfer panel: saved for Asha Rao, reopened, updated, moved to
    ''' Ravi Kumar, Dr. Shah and yesterday, then printed without and with its receipt. Returns the
    ''' report as reopened after the update and after the transfer, then the printouts.
    ''' </summary>
    Private Shared Function TransferFlow(Of T As Form)(ByVal m As Main, ByVal label As Control, ByVal fill As Action(Of T), ByVal update As Action(Of T), ByVal read As Func(Of T, String)) As String()
        ' Collects three reads of the form: after the first reopen, after the second reopen, and
        ' after the transfer.
        Dim seen As New List(Of String)
        WhenShown(Of T)(Sub(f)
                            fill(f)
                            Part(f, "btnsave").PerformClick()
                        End Sub)
        ' The new report is opened for Asha Rao with the first doctor in the list; the fill
        ' handler saves it.
        MainTests.OpenNew(m, "Asha Rao", label)
        Reopen(Of T)(m, Sub(f)
                            seen.Add(read(f))
                            update(f)
                            Part(f, "btnsave").PerformClick()
                        End Sub)
        ' The transfer moves the report to Ravi Kumar, Dr. Shah and yesterday, and the labels are
        ' read after btndone to check that the form shows the moved values.
        Reopen(Of T)(m, Sub(f)
                            seen.Add(read(f))
                            Part(f, "btntransfer").PerformClick()
                            Part(f, "listpatient").SelectedItem = "Ravi Kumar"
                            Part(f, "listdoctors").SelectedItem = "Dr. Shah"
                            Part(f, "testdatetr").Value = Date.Today.AddDays(-1)
                            Part(f, "btndone").PerformClick()
                            seen.Add(Part(f, "lblname").Text & "/" & Part(f, "lbldoc").Text & "/" & Part(f, "testdate").Text & "/" & read(f))
                            Part(f, "btnclose").PerformClick()
                        End Sub)
        m.btnrefresh.PerformClick()
        ' Main still has Asha Rao selected, and her history is now empty because her only report
        ' was moved.
        Assert.Empty(m.listhistory.Items)
        m.listpatient.SelectedItem = "Ravi Kumar"
        m.listhistory.SelectedIndex = 0
        ' No prints the report alone; Yes then prints a receipt and the report, so three printouts
        ' follow the three reads, six strings in all.
        Answer("No")
        m.btnprintreport.PerformClick()
        Answer("Yes")
        m.btnprintreport.PerformClick()
        ' The three reads come first, then the printouts in the order they were made.
        Return seen.Concat(Printouts()).ToArray()
    End Function

    <Fact>
    Public Sub MaleriaSavesReopensUpdatesTransfersAndPrints()
        Run(Sub()
                Dim m As Main = SetUp()
                ' The read joins the result and the lab number, so it shows that the update and
                ' the transfer both keep lab number 1.
                Dim seen() As String = TransferFlow(Of Maleria)(m, m.test11, Sub(f) f.txtresult.Text = "Negative", Sub(f) f.txtresult.Text = "P. vivax positive", Function(f) f.txtresult.Text & " #" & f.txtlabno.Text)
                ' The transfer date is expected in dd-MMM-yyyy, and yesterday's date shows the
                ' date picker's value was taken.
                Assert.Equal({"Negative #1", "P. vivax positive #1", "Ravi Kumar/Dr. Shah/" & Date.Today.AddDays(-1).ToString("dd-MMM-yyyy") & "/P. vivax positive #1"}, seen.Take(3))
                Assert.Contains("Report: Maleria_RPT.rpt", seen(3))
                Assert.Contains("| P. vivax positive | Dr. Shah | Ravi Kumar | Female | B +", seen(3))
                ' seen(4) is the receipt printed by the Yes answer, ahead of the report in
                ' seen(5).
                Assert.Contains("Maleria Antigen | 1 |", seen(4))
                Assert.Contains("Report: Maleria_RPT.rpt", seen(5))
                m.btnprintbill.PerformClick()
                ' Printouts grow over the test, so the bill from btnprintbill is the fourth, index
                ' 3.
                Assert.Contains("Maleria Antigen | 1 |", Printouts()(3))
                ' Exactly two prompts were shown, one for each btnprintreport press.
                Assert.Equal({"Do you want print receipt?", "Do you want print receipt?"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub SickleCellsSavesReopensUpdatesTransfersAndPrints()
        Run(Sub()
                Dim m As Main = SetUp()
                ' The read is the result alone; the test checks the same three reads and six
                ' strings as the Maleria run.
                Dim seen() As String = TransferFlow(Of SickleCells)(m, m.test24, Sub(f) f.txtresult.Text = "Not seen", Sub(f) f.txtresult.Text = "Sickling seen", Function(f) f.txtresult.Text)
                Assert.Equal({"Not seen", "Sickling seen", "Ravi Kumar/Dr. Shah/" & Date.Today.AddDays(-1).ToString("dd-MMM-yyyy") & "/Sickling seen"}, seen.Take(3))
                Assert.Contains("Report: SickleCells_RPT.rpt", seen(3))
                Assert.Contains("| Sickling seen | Dr. Shah | Ravi Kumar", seen(3))
                Assert.Contains("Sickle Cells Test | 1 |", seen(4))
                Assert.Equal(6, seen.Length)
            End Sub)
    End Sub

    <Fact>
    Public Sub BiochemicalSavesReopensUpdatesTransfersAndPrintsWithTheChemistryAnalyser()
        Run(Sub()
                Dim m As Main = SetUp()
                ' The chemistry analyser is set first, so the printed Biochemical report can carry
                ' its name.
                WhenShown(Of Analyser)(Sub(f)
                                           f.txtchemistry.Text = "Erba Chem 5"
                                           f.btnsave.PerformClick()
                                       End Sub)
                Click(m.lblanalyser)
                Dim seen() As String = TransferFlow(Of Biochemical)(m, m.test21, Sub(f) f.txtglufast.Text = "92", Sub(f) f.txtgt.Text = "31", Function(f) f.txtglufast.Text & "," & f.txtgt.Text)
                ' Only glucose is filled at first, so the first read ends in an empty second
                ' field, "92,"; the update adds 31.
                Assert.Equal({"92,", "92,31", "Ravi Kumar/Dr. Shah/" & Date.Today.AddDays(-1).ToString("dd-MMM-yyyy") & "/92,31"}, seen.Take(3))
                Assert.Contains("txtanalyser: Erba Chem 5", seen(3))
                Assert.Contains("| 31 | Dr. Shah | Ravi Kumar", seen(3))
                Assert.Contains("Biochemical Test | 1 |", seen(4))
                Assert.Equal(6, seen.Length)
                ' A new report whose transfer panel was opened and cancelled is still saved.
                WhenShown(Of Biochemical)(Sub(f)
                                              f.btntransfer.PerformClick()
                                              f.btncancel.PerformClick()
                                              f.btnsave.PerformClick()
                                          End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test21)
                m.btnrefresh.PerformClick()
                ' Asha Rao's history holds only this new report, since the first was moved; it is
                ' number 2 because the Biochemical numbering carries on across patients.
                Assert.StartsWith("2|Biochemical Test|", m.listhistory.Items.Cast(Of String).Single())
            End Sub)
    End Sub
    ''' <summary>Defines a test with two parameters through Define Test Parameters and New Test.</summary>
    Private Shared Sub DefineWidal(ByVal m As Main)
        ' The NewTest handler is registered inside the TestParameters handler, just before the
        ' link click that opens NewTest from there.
        WhenShown(Of TestParameters)(Sub(f)
                                         WhenShown(Of NewTest)(Sub(n)
                                                                   n.txttestname.Text = "Widal"
                                                                   n.txtrate.Text = "150"
                                                                   n.txtnote.Text = "Tube method"
                                                                   n.btnadd.PerformClick()
                                                                   n.btnclose.PerformClick()
                                                               End Sub)
                                         ' LinkLabel has no PerformClick, so the link click is
                                         ' raised through Raise.
                                         Raise(f.lknewtest, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lknewtest.Links(0)))
                                         ' Widal is offered in cbtest only because NewTest has
                                         ' just added it.
                                         f.cbtest.SelectedItem = "Widal"
                                         For Each p As String In {"S. Typhi O", "S. Typhi H"}
                                             f.txtpara.Text = p
                                             f.txtrange.Text = "< 1:80"
                                             ' Each parameter is added with its range, giving
                                             ' Widal two grid rows.
                                             f.btnadd.PerformClick()
                                         Next
                                         f.btnclose.PerformClick()
                                     End Sub)
        Click(m.lbltestparameters)
    End Sub

    <Fact>
    Public Sub OtherTestFillsItsParametersSavesReopensUpdatesTransfersAndPrintsItsNote()
        Run(Sub()
                Dim m As Main = SetUp()
                DefineWidal(m)
                ' Shortcut r1 is defined so that the report's first parameter value can be
                ' expanded on save.
                WhenShown(Of Shortcuts)(Sub(f)
                                            f.txtshortcut.Text = "r1"
                                            f.txtmeaning.Text = "1:160 (reactive)"
                                            f.btnadd.PerformClick()
                                            f.btnclose.PerformClick()
                                        End Sub)
                Click(m.lblshortcuts)
                Dim grid As String = Nothing
                WhenShown(Of OtherTest)(Sub(f)
                                            ' Saving before a test is picked is refused, giving
                                            ' the only message the test expects.
                                            f.btnsave.PerformClick()
                                            f.cbtest.SelectedItem = "Widal"
                                            ' Picking Widal fills column 1 with the parameter
                                            ' names in the order they were added, and txtrate with
                                            ' the rate given in NewTest.
                                            grid = f.testDetails(1, 0).Value & "/" & f.testDetails(1, 1).Value & "/" & f.txtrate.Text
                                            f.testDetails(2, 0).Value = "r1"
                                            ' A cleared cell holds DBNull on .NET.
                                            f.testDetails(2, 1).Value = DBNull.Value
                                            f.btnsave.PerformClick()
                                        End Sub)
                m.listpatient.SelectedItem = "Asha Rao"
                ' OtherTest is opened from its own button rather than a test label, then Enter on
                ' listdoctors opens the form.
                m.btnothertest.PerformClick()
                Press(m.listdoctors, Keys.Enter)
                Assert.Equal("S. Typhi O/S. Typhi H/150", grid)
                Assert.Equal({"Please select Test!!"}, Messages)

                Reopen(Of OtherTest)(m, Sub(f)
                                            grid = f.testDetails(2, 0).Value & "/" & f.testDetails(2, 1).Value
                                            f.testDetails(2, 1).Value = "1:80"
                                            f.btnsave.PerformClick()
                                        End Sub)
                ' The reopened grid shows r1 already expanded in column 2, so the expansion was
                ' stored, and nothing for the cleared cell.
                Assert.Equal("1:160 (reactive)/", grid)
                Reopen(Of OtherTest)(m, Sub(f)
                                            f.btntransfer.PerformClick()
                                            f.listpatient.SelectedItem = "Ravi Kumar"
                                            f.listdoctors.SelectedItem = "Dr. Shah"
                                            f.btndone.PerformClick()
                                            grid = f.lblname.Text & "/" & f.lbldoc.Text & "/" & f.testDetails(2, 1).Value
                                            f.btnclose.PerformClick()
                                        End Sub)
                ' After the transfer the form shows the new patient and doctor, and the grid keeps
                ' the updated value.
                Assert.Equal("Ravi Kumar/Dr. Shah/1:80", grid)
                m.listpatient.SelectedItem = "Ravi Kumar"
                m.listhistory.SelectedIndex = 0
                Answer("No")
                m.btnprintreport.PerformClick()
                Dim report As String = Printouts().Single()
                Assert.Contains("txttitle: Widal", report)
                Assert.Contains("Parameter Note: Tube method", report)
                Assert.Contains("Parameter PName: Ravi Kumar", report)
                Assert.Contains("Parameter DocName: Dr. Shah", report)
                Assert.Contains("Parameter LabNo: 1", report)
                ' The printout carries the test's note, the new patient and doctor, lab number 1,
                ' and the expanded value in its grid.
                Assert.Contains("1:160 (reactive)" & Environment.NewLine & "---", report)
            End Sub)
    End Sub

    <Fact>
    Public Sub CustomizedTestKeepsALongResultWholeAndPrintsItsTitleOnReportAndBill()
        Run(Sub()
                Dim m As Main = SetUp()
                ' Fifteen copies of a 21-character phrase joined by single spaces give 15 × 21 +
                ' 14 = 329 characters, which the next assertion keeps above 250.
                Dim result As String = String.Join(" ", Enumerable.Repeat("Growth of Klebsiella;", 15))
                WhenShown(Of CustomizedTest)(Sub(f)
                                                 f.txttitle.Text = "Pus Culture"
                                                 f.txtresult.Text = result
                                                 f.btnsave.PerformClick()
                                             End Sub)
                m.listpatient.SelectedItem = "Asha Rao"
                m.btncustom.PerformClick()
                Press(m.listdoctors, Keys.Enter)
                Dim seen As String = Nothing
                Reopen(Of CustomizedTest)(m, Sub(f)
                                                 seen = f.txtresult.Text
                                                 f.txttitle.Text = "Pus Culture & Sensitivity"
                                                 f.btnsave.PerformClick()
                                             End Sub)
                Assert.True(result.Length > 250)
                ' The reopened result equals the whole text, so nothing past 250 characters was
                ' lost.
                Assert.Equal(result, seen)
                Reopen(Of CustomizedTest)(m, Sub(f)
                                                 f.btntransfer.PerformClick()
                                                 f.listpatient.SelectedItem = "Ravi Kumar"
                                                 ' Only the patient changes here; the doctor stays as
                                                 ' it was, and the label check covers the patient
                                                 ' alone.
                                                 f.btndone.PerformClick()
                                                 seen = f.lblname.Text & "/" & f.txttitle.Text
                                                 f.btnclose.PerformClick()
                                             End Sub)
                Assert.Equal("Ravi Kumar/Pus Culture & Sensitivity", seen)
                m.listpatient.SelectedItem = "Ravi Kumar"
                m.listhistory.SelectedIndex = 0
                ' Yes prints a receipt with the report; btnprintbill adds a third printout, and
                ' all three carry the new title.
                Answer("Yes")
                m.btnprintreport.PerformClick()
                m.btnprintbill.PerformClick()
                Dim printed() As String = Printouts()
                Assert.Contains("txttitle: Pus Culture & Sensitivity", printed(0))
                Assert.Contains("Report: CustomizedReport.rpt", printed(1))
                Assert.Contains("txttitle: Pus Culture & Sensitivity", printed(1))
                ' The full long result is passed whole to the printed report as a parameter.
                Assert.Contains("Parameter Result: " & result, printed(1))
                Assert.Contains("txttitle: Pus Culture & Sensitivity", printed(2))
                ' A new report moved to another patient before its first save is saved under that patient.
                WhenShown(Of CustomizedTest)(Sub(f)
                                                 f.txttitle.Text = "Urine Culture"
                                                 f.btntransfer.PerformClick()
                                                 f.listpatient.SelectedItem = "Asha Rao"
                                                 f.listdoctors.SelectedItem = "Dr. Shah"
                                                 f.btndone.PerformClick()
                                                 f.btnsave.PerformClick()
                                             End Sub)
                m.btncustom.PerformClick()
                Press(m.listdoctors, Keys.Enter)
                m.listpatient.SelectedItem = "Asha Rao"
                Assert.StartsWith("2|Customized Test|", m.listhistory.Items.Cast(Of String).Single())
                ' It is saved as number 2 under Asha Rao, whose only other report was moved away,
                ' and the title is read back by lab number.
                Assert.Equal("Urine Culture", New Utilities().GetTitle("2"))
            End Sub)
    End Sub
    <Fact>
    Public Sub NewTestAndTestParametersAddEditAndRemoveTestsAndParameters()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                Dim note As String = Nothing
                Dim u As New Utilities
                WhenShown(Of TestParameters)(Sub(f)
                                                 WhenShown(Of NewTest)(Sub(n)
                                                                           ' An empty add gives the first message; the next two
                                                                           ' adds are refused as existing names, so a built-in
                                                                           ' test name counts as already defined.
                                                                           n.btnadd.PerformClick()
                                                                           n.txttestname.Text = "Dengue Test"
                                                                           n.txtrate.Text = "90"
                                                                           n.btnadd.PerformClick()
                                                                           n.txttestname.Text = "Widal"
                                                                           n.txtnote.Text = "Tube method"
                                                                           n.btnadd.PerformClick()
                                                                           n.txttestname.Text = "Widal"
                                                                           n.btnadd.PerformClick()
                                                                           n.txttestname.Text = "Widal Tube"
                                                                           ' A rate that is not a number ends in a message
                                                                           ' starting with System.InvalidCastException, the
                                                                           ' fourth one.
                                                                           n.txtrate.Text = "ninety"
                                                                           n.btnadd.PerformClick()
                                                                           n.testDetails(1, 0).Value = "Widal Slide"
                                                                           n.testDetails(2, 0).Value = "175"
                                                                           ' The rename and new rate are committed by ending
                                                                           ' the edit on the rate cell; the click on the name
                                                                           ' cell then loads that test's note, "Tube method",
                                                                           ' into txtnote.
                                                                           Raise(n.testDetails, "OnCellEndEdit", New DataGridViewCellEventArgs(2, 0))
                                                                           Raise(n.testDetails, "OnCellClick", New DataGridViewCellEventArgs(1, 0))
                                                                           note = n.txtnote.Text
                                                                           n.txtnote.Text = "Slide method"
                                                                           n.btnsave.PerformClick()
                                                                           n.btnclose.PerformClick()
                                                                       End Sub)
                                                 Raise(f.lknewtest, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lknewtest.Links(0)))
                                                 f.cbtest.SelectedItem = "Widal Slide"
                                                 For Each p As String In {"S. Typhi O", "S. Typhi H"}
                                                     f.txtpara.Text = p
                                                     f.txtrange.Text = "< 1:80"
                                                     f.btnadd.PerformClick()
                                                 Next
                                                 ' A cleared cell holds DBNull on .NET.
                                                 f.testDetails(2, 0).Value = DBNull.Value
                                                 ' An empty range is refused with "Please insert
                                                 ' Parameter & Range"; the next edit to "< 1:40" is
                                                 ' accepted.
                                                 Raise(f.testDetails, "OnCellEndEdit", New DataGridViewCellEventArgs(2, 0))
                                                 f.testDetails(2, 0).Value = "< 1:40"
                                                 Raise(f.testDetails, "OnCellEndEdit", New DataGridViewCellEventArgs(2, 0))
                                                 Dim row As DataGridViewRow = f.testDetails.Rows(1)
                                                 f.testDetails.Rows.Remove(row)
                                                 Answer("Yes")
                                                 ' Removing the second row and raising UserDeletedRow
                                                 ' with Yes queued deletes "S. Typhi H" from the
                                                 ' database as well.
                                                 Raise(f.testDetails, "OnUserDeletedRow", New DataGridViewRowEventArgs(row))
                                                 ' cbtest is cleared and set again so the grid is
                                                 ' reloaded from the database, not left as edited.
                                                 f.cbtest.SelectedIndex = -1
                                                 f.cbtest.SelectedItem = "Widal Slide"
                                                 note &= "/" & f.testDetails.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(1).Value IsNot Nothing) & "/" & f.testDetails(1, 0).Value & " " & f.testDetails(2, 0).Value
                                                 f.btnclose.PerformClick()
                                             End Sub)
                Click(m.lbltestparameters)
                ' The note read before the change, then one remaining parameter, "S. Typhi O",
                ' with its edited range.
                Assert.Equal("Tube method/1/S. Typhi O < 1:40", note)
                ' Six messages in all: three refusals in NewTest, the cast failure, the
                ' empty-range refusal and the removal prompt.
                Assert.Equal(6, Messages.Count)
                Assert.Equal({"Please enter Test Name & Rate", "Test Name already exists!!", "Test Name already exists!!"}, Messages.Take(3))
                Assert.StartsWith("System.InvalidCastException", Messages(3))
                Assert.Equal({"Please insert Parameter & Range", "Do you really want to remove this Parameter?"}, Messages.Skip(4))
                Assert.True(u.IsDefinedTest("Widal Slide"))
                Assert.Equal("175", New OtherTest().GetTestRate("Widal Slide"))
                Assert.Equal("Slide method", New OtherTest().GetNote("Widal Slide"))

                WhenShown(Of TestParameters)(Sub(f)
                                                 WhenShown(Of NewTest)(Sub(n)
                                                                           Dim row As DataGridViewRow = n.testDetails.Rows(0)
                                                                           n.testDetails.Rows.Remove(row)
                                                                           Answer("Yes")
                                                                           ' Deleting the first NewTest row, the renamed test,
                                                                           ' with Yes queued removes the test itself.
                                                                           Raise(n.testDetails, "OnUserDeletedRow", New DataGridViewRowEventArgs(row))
                                                                           n.btnclose.PerformClick()
                                                                       End Sub)
                                                 Raise(f.lknewtest, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.lknewtest.Links(0)))
                                                 f.btnclose.PerformClick()
                                             End Sub)
                Click(m.lbltestparameters)
                Assert.False(u.IsDefinedTest("Widal Slide"))
            End Sub)
    End Sub

    <Fact>
    Public Sub TestRatesListsAndEditsARateThatTheNextReportUses()
        Run(Sub()
                Dim m As Main = SetUp()
                Dim listed As Integer
                WhenShown(Of TestRates)(Sub(f)
                                            ' Only rows with a test name are counted, 31 in all,
                                            ' before any custom test is defined.
                                            listed = f.testDetails.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(1).Value IsNot Nothing)
                                            Dim row As DataGridViewRow = f.testDetails.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value = "Dengue Test")
                                            row.Cells(2).Value = "three fifty"
                                            ' The rate is committed only when the edit ends;
                                            ' "three fifty" gives the single InvalidCastException
                                            ' message, and "350" is then accepted.
                                            Raise(f.testDetails, "OnCellEndEdit", New DataGridViewCellEventArgs(2, row.Index))
                                            row.Cells(2).Value = "350"
                                            Raise(f.testDetails, "OnCellEndEdit", New DataGridViewCellEventArgs(2, row.Index))
                                            f.btnclose.PerformClick()
                                        End Sub)
                Click(m.lbltestrates)
                Assert.Equal(31, listed)
                Dim rate As String = Nothing
                WhenShown(Of Dengue)(Sub(f)
                                         rate = f.txtrate.Text
                                         f.btnclose.PerformClick()
                                     End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test27)
                ' A new Dengue report takes the edited rate from the database.
                Assert.Equal("350", rate)
                Assert.StartsWith("System.InvalidCastException", Messages.Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub PrintConfigurationIsReadBackAndBlankPrintsTheLabsHead()
        Run(Sub()
                Dim m As Main = SetUp()
                Dim shown As String = Nothing
                WhenShown(Of PrintConfigure)(Sub(f)
                                                 ' Letterhead is the checked choice before anything
                                                 ' is saved; after saving Blank, reopening the form
                                                 ' shows Blank checked.
                                                 shown = f.rbletterhead.Checked.ToString
                                                 f.rbblank.Checked = True
                                                 f.btnsave.PerformClick()
                                             End Sub)
                Click(m.lblprintconfigure)
                WhenShown(Of PrintConfigure)(Sub(f)
                                                 shown &= "/" & f.rbblank.Checked.ToString
                                                 f.Close()
                                             End Sub)
                Click(m.lblprintconfigure)
                Assert.Equal("True/True", shown)
                Assert.Equal("Blank", New Utilities().GetPrintPref)
                WhenShown(Of Maleria)(Sub(f)
                                          f.txtresult.Text = "Negative"
                                          ' Save and print on a new Maleria report; No is queued
                                          ' for the receipt prompt, so one printout follows.
                                          f.btnsaveprint.PerformClick()
                                      End Sub)
                Answer("No")
                MainTests.OpenNew(m, "Asha Rao", m.test11)
                ' With Blank chosen, the printout includes the ReportHead subreport with the lab
                ' title from the Lab table.
                Assert.Contains("Subreport Report: ReportHead.rpt" & Environment.NewLine & "Table Lab" & Environment.NewLine & "LabTitle" & Environment.NewLine & "Pathology Laboratory", Printouts().Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub ReportsShowEachTypeInTheViewerAndRefuseAMissingChoice()
        Run(Sub()
                Dim m As Main = SetUp()
                WhenShown(Of Prothrombin)(Sub(f)
                                              f.txtresult.Text = "14 seconds"
                                              f.btnsave.PerformClick()
                                          End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test9)
                Dim shown As New List(Of String)
                WhenShown(Of Reports)(Sub(f)
                                          ' Pressing btngetit before any report type is chosen
                                          ' gives "Please Select Report Type".
                                          f.btngetit.PerformClick()
                                          ' Each pair is a report type index and the doctor or
                                          ' blood group to pick; types 2 and 4 need no pick, so
                                          ' cbdocbg is left as it is.
                                          For Each choice In {(0, "Dr. Mehta"), (1, "B +"), (2, ""), (3, "All"), (4, "")}
                                              f.cbreporttype.SelectedIndex = choice.Item1
                                              If choice.Item2 <> "" Then f.cbdocbg.SelectedItem = choice.Item2
                                              f.btngetit.PerformClick()
                                              shown.Add(f.CrystalReportViewer1.Text)
                                          Next
                                          f.cbreporttype.SelectedIndex = 0
                                          ' This last request, type 0 with the second entry of
                                          ' cbdocbg, is expected to give "Please Select Doctor",
                                          ' the second of exactly two messages.
                                          f.cbdocbg.SelectedIndex = 1
                                          f.btngetit.PerformClick()
                                          f.btnclose.PerformClick()
                                      End Sub)
                Click(m.lblreports)
                Assert.Equal({"Please Select Report Type", "Please Select Doctor"}, Messages)
                Dim today As String = Date.Today.ToString("dd-MMM-yyyy")
                Assert.Contains("Report: DocPatient_Count.rpt", shown(0))
                ' With no dates picked, the report covers today only, shown in dd-MMM-yyyy.
                Assert.Contains("txtdaterange: From : " & today & " To : " & today, shown(0))
                Assert.Contains("Prothrombin Time | 1 |", shown(0))
                Assert.Contains("Report: Patient_List.rpt", shown(1))
                Assert.Contains("Asha Rao | Female | 12 Hill Road", shown(1))
                Assert.Contains("Ravi Kumar", shown(1))
                Assert.Contains("Report: TestWise.rpt", shown(2))
                Assert.Contains("Prothrombin Time | 1 |", shown(2))
                Assert.Contains("Report: DoctorWise.rpt", shown(3))
                Assert.Contains("| Asha Rao | Dr. Mehta | 0", shown(3))
                Assert.Contains("Report: Header_RPT.rpt", shown(4))
                Assert.Contains("Pathology Laboratory", shown(4))
            End Sub)
    End Sub
End Class
