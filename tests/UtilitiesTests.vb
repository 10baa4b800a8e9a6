''' <summary>
''' Checks Utilities against a freshly made database: test ids count up per test name, lab numbers
''' count up per date and can be looked up by id, name and date, and a saved bill prints through
''' BillReceipt.rpt with its title, lab number, doctor and rate. The first test saves a Maleria
''' report through the form itself, so the later numbers rest on one real row.
''' </summary>
Public Class UtilitiesTests
    <Fact>
    Public Sub TestIdsAndLabNumbersFollowTheSavedRows()
        Run(Sub()
                Dim u As New Utilities
                Assert.Equal(1L, u.GetNextTestId("OtherTests", "Maleria Antigen"))
                Assert.Equal("1", u.NewLabNo(#12/16/2026#))
                Dim m As New Maleria
                m.lblaction.Text = "New"
                m.Show()
                m.lblname.Text = "Asha"
                m.lbldoc.Text = "Dr. Rao"
                m.txtlabno.Text = "1"
                m.testdate.Value = #12/16/2026#
                m.txtresult.Text = "Negative"
                Assert.True(m.SaveReport(), String.Join("/", Messages))
                m.SaveTestHistory()
                ' One saved Maleria Antigen row moves its next id to 2 and that day's next lab
                ' number to 2, while another test name and the following day still start at 1.
                Assert.Equal(2L, u.GetNextTestId("OtherTests", "Maleria Antigen"))
                Assert.Equal(1L, u.GetNextTestId("OtherTests", "Sickle Cells Test"))
                Assert.Equal("2", u.NewLabNo(#12/16/2026#))
                Assert.Equal("1", u.NewLabNo(#12/17/2026#))
                Assert.Equal("1", u.GetLabNo("1", "Maleria Antigen", #12/16/2026#))
                Assert.Empty(Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ABillPrintsWithItsLabNumberAndRate()
        Run(Sub()
                Dim u As New Utilities
                u.SaveTestBillHistory("Dengue Test", "4", "16-Dec-2026", "Asha", "Dr. Rao", "250")
                u.PrintReceipt("Asha", "4", "Dengue Test", "Fever panel")
                Dim bill As String = Printouts().Single()
                Assert.Contains("Report: BillReceipt.rpt", bill)
                Assert.Contains("txttitle: Fever panel", bill)
                Assert.Contains("Dengue Test | 4 |", bill)
                Assert.Contains("| Dr. Rao | 250 | Asha", bill)
            End Sub)
    End Sub
End Class
