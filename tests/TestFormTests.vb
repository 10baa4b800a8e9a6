''' <summary>The single-result test forms, the blood group form and ASR, opened from Main as a user opens them.</summary>
Public Class TestFormTests
    <Fact>
    Public Sub ASingleResultReportUpdatesInEditAndANewDateGivesANewLabNumber()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Mehta")
                MainTests.AddPatient(m, "Asha Rao")
                Dim labnos As New List(Of String)
                ' Offsets 0 and 1 save one report today and one tomorrow; each pass queues the
                ' Dengue step before OpenNew, since the Ui timer drives a form only through a step
                ' already waiting when the form shows.
                For Each days As Integer In {0, 1}
                    WhenShown(Of Dengue)(Sub(f)
                                             labnos.Add(f.txtlabno.Text)
                                             f.testdate.Value = Date.Today.AddDays(days)
                                             labnos.Add(f.txtlabno.Text)
                                             f.txtresult.Text = "NS1 negative"
                                             f.btnsave.PerformClick()
                                         End Sub)
                    MainTests.OpenNew(m, "Asha Rao", m.test27)
                Next
                ' Traced: the first form reads 1, and still 1 once set to today; the second reads
                ' 2, today already holding report 1, then 1 once its date moves to tomorrow, so
                ' lab numbers count per date.
                Assert.Equal({"1", "1", "2", "1"}, labnos)

                m.btnrefresh.PerformClick()
                ' This step and the one queued below are used in queue order: the first Enter on
                ' the history opens the report for this edit, the second opens it again to read
                ' back what was saved.
                WhenShown(Of Dengue)(Sub(f)
                                         f.txtresult.Text = "NS1 positive"
                                         f.btnsave.PerformClick()
                                     End Sub)
                ' Index 0 holds the report dated tomorrow, as the date read back in the assert
                ' shows.
                m.listhistory.SelectedIndex = 0
                Press(m.listhistory, Keys.Enter)
                Dim reopened As String = Nothing
                WhenShown(Of Dengue)(Sub(f)
                                         reopened = f.txtresult.Text & "/" & f.testdate.Value.ToString("dd-MMM-yyyy")
                                         f.btnclose.PerformClick()
                                     End Sub)
                Press(m.listhistory, Keys.Enter)
                Assert.Equal("NS1 positive/" & Date.Today.AddDays(1).ToString("dd-MMM-yyyy"), reopened)
                ' Saving in edit changes the existing report rather than adding one, so the
                ' history still holds just the two saved reports.
                Assert.Equal(2, m.listhistory.Items.Count)
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachSingleResultTestOpensFromItsLabelAndSavesUnderItsOwnName()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Mehta")
                MainTests.AddPatient(m, "Asha Rao")
                Dim opened As New List(Of String)
                ' Numbers 1 to 29 less the four excluded give 25 labels; Find searches nested
                ' containers too and the first match is taken.
                Dim labels = Enumerable.Range(1, 29).Except({11, 21, 24, 26}).Select(Function(i) m.Controls.Find("test" & i, True)(0)).ToList()
                For Each label As Control In labels
                    ' A label whose form is not a SingleResultTest leaves this step unmatched, and
                    ' the run fails instead of saving.
                    WhenShown(Of SingleResultTest)(Sub(f)
                                                       opened.Add(f.Text)
                                                       f.txtresult.Text = "Normal"
                                                       f.btnsave.PerformClick()
                                                   End Sub)
                    MainTests.OpenNew(m, "Asha Rao", label)
                Next
                m.btnrefresh.PerformClick()
                Assert.Empty(Messages)
                Assert.Equal(25, opened.Distinct().Count())
                ' The second '|' field of each history entry is the test name; both lists are
                ' sorted so save order does not matter, and the first field being 1 in every entry
                ' shows it is not a running count across the 25 saves.
                Assert.Equal(opened.OrderBy(Function(n) n), m.listhistory.Items.Cast(Of String).Select(Function(h) h.Split("|"c)(1)).OrderBy(Function(n) n))
                Assert.All(m.listhistory.Items.Cast(Of String), Sub(h) Assert.StartsWith("1|", h))
            End Sub)
    End Sub

    <Fact>
    Public Sub TheBloodGroupFormSavesAndPrintsTheChosenGroup()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Mehta")
                MainTests.AddPatient(m, "Asha Rao")
                Dim shown As String = Nothing
                WhenShown(Of BloodGroup)(Sub(f)
                                             ' Captured before any change: the patient's name and
                                             ' gender and the group the list starts on.
                                             shown = f.lblname.Text & "/" & f.lblgender.Text & "/" & f.cbbloodgroup.SelectedItem
                                             f.cbbloodgroup.SelectedItem = "AB -"
                                             f.btnsaveprint.PerformClick()
                                         End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test26)
                Assert.Equal("Asha Rao/Female/B +", shown)
                ' A fresh Utilities reads the group back from the database, so the save must have
                ' reached it.
                Assert.Equal("AB -", New Utilities().GetBloodGroup("Asha Rao"))
                Assert.Contains("Asha Rao | Female | AB -", Printouts().Single())
            End Sub)
    End Sub

    <Fact>
    Public Sub AnASRReportSavesReopensUpdatesTransfersAndPrints()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Mehta")
                MainTests.AddDoctor(m, "Dr. Shah")
                MainTests.AddPatient(m, "Asha Rao")
                MainTests.AddPatient(m, "Ravi Kumar")
                WhenShown(Of ASR)(Sub(f)
                                      ' Every control of the grid must lie inside its client
                                      ' rectangle, so none is cut off; the message names the
                                      ' control and its bounds.
                                      Assert.All(f.TableLayoutPanel1.Controls.Cast(Of Control), Sub(c) Assert.True(f.TableLayoutPanel1.ClientRectangle.Contains(c.Bounds), c.Name & " " & c.Bounds.ToString))
                                      f.txtculture.Text = "Urine"
                                      f.txtorg.Text = "E. coli"
                                      f.t1.Text = "S"
                                      f.t54.Text = "R"
                                      f.btnsave.PerformClick()
                                  End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test30)
                m.btnrefresh.PerformClick()
                Assert.StartsWith("1|Antibiotic Sensitivity Test|", m.listhistory.Items(0))

                Dim reopened As String = Nothing
                WhenShown(Of ASR)(Sub(f)
                                      reopened = f.txtculture.Text & "/" & f.txtorg.Text & "/" & f.t1.Text & "/" & f.t54.Text
                                      f.t2.Text = "I"
                                      f.btnsave.PerformClick()
                                  End Sub)
                m.listhistory.SelectedIndex = 0
                Press(m.listhistory, Keys.Enter)
                Assert.Equal("Urine/E. coli/S/R", reopened)

                ' After the transfer the open form shows the new patient and doctor while keeping
                ' the edited t2.
                WhenShown(Of ASR)(Sub(f)
                                      f.btntransfer.PerformClick()
                                      f.listpatient.SelectedItem = "Ravi Kumar"
                                      f.listdoctors.SelectedItem = "Dr. Shah"
                                      f.btndone.PerformClick()
                                      reopened = f.lblname.Text & "/" & f.lbldoc.Text & "/" & f.t2.Text
                                      f.btnclose.PerformClick()
                                  End Sub)
                Press(m.listhistory, Keys.Enter)
                Assert.Equal("Ravi Kumar/Dr. Shah/I", reopened)
                m.btnrefresh.PerformClick()
                ' The report no longer appears in the refreshed history, having moved to Ravi
                ' Kumar.
                Assert.Empty(m.listhistory.Items)

                m.listpatient.SelectedItem = "Ravi Kumar"
                m.listhistory.SelectedIndex = 0
                ' Yes goes to the next message box shown while printing; any further box gets its
                ' last button.
                Answer("Yes")
                m.btnprintreport.PerformClick()
                Dim printed() As String = Printouts()
                ' Printouts come back in creation order: first the test name and its number, then
                ' the ASR_RPT report, whose fields end with the transferred patient and doctor.
                Assert.Contains("Antibiotic Sensitivity Test | 1 |", printed(0))
                Assert.Contains("Report: ASR_RPT.rpt", printed(1))
                Assert.Contains("txtlabno: 1", printed(1))
                Assert.Contains("| Urine | E. coli |  | S | I |", printed(1))
                Assert.Contains("| R | Ravi Kumar | Dr. Shah | Female | B +", printed(1))
            End Sub)
    End Sub
End Class
