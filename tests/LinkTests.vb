''' <summary>Each link on Main opens its screen, and the screen does its job.</summary>
Public Class LinkTests
    ''' <summary>
    ''' Walks the control tree depth first, yielding each child before its own descendants, so
    ''' controls nested in panels or group boxes are reached too; a control with no children yields
    ''' an empty sequence.
    ''' </summary>
    Private Shared Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Descendants(k)))
    End Function

    ''' <summary>Types a file name into the next file dialog and presses its Save or Open button.</summary>
    Private Shared Sub PickFile(ByVal path As String)
        ' The dialog is matched by its type's name rather than by a type, and the handler has to
        ' be registered before the click that opens the dialog, as every caller does.
        WhenShown(Function(f) f.GetType.Name = "DialogForm", Sub(f)
                                                                 ' The last ComboBox in tree order takes the path,
                                                                 ' and the first button captioned Save or Open is
                                                                 ' pressed, so one helper serves both the backup and
                                                                 ' the restore dialog.
                                                                 Descendants(f).Where(Function(c) c.GetType Is GetType(ComboBox)).Last().Text = path
                                                                 CType(Descendants(f).First(Function(c) TypeOf c Is Button AndAlso (c.Text = "Save" Or c.Text = "Open")), Button).PerformClick()
                                                             End Sub)
    End Sub

    ''' <summary>
    ''' The title is read back through Utilities rather than from the form, so it passes only if
    ''' saving Lab reaches the database.
    ''' </summary>
    <Fact>
    Public Sub LabRenamesTheLab()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                WhenShown(Of Lab)(Sub(f)
                                      f.txtlabtitle.Text = "City Path Lab"
                                      f.btnsave.PerformClick()
                                  End Sub)
                Click(m.lbllab)
                Assert.Equal("City Path Lab", New Utilities().GetLabName)
            End Sub)
    End Sub

    <Fact>
    Public Sub RefDoctorsAddsRefusesAnEmptyNameAndRemoves()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Shah")
                MainTests.AddDoctor(m, "Dr. Mehta")
                Dim listed As String = Nothing
                WhenShown(Of Doctor)(Sub(f)
                                         listed = String.Join(",", f.listdoctors.Items.Cast(Of String))
                                         f.btnadd.PerformClick()
                                         f.listdoctors.SelectedItem = "Dr. Shah"
                                         f.btnremove.PerformClick()
                                         f.btnclose.PerformClick()
                                     End Sub)
                ' Answers are queued in the order the prompts come: OK for the empty-name warning
                ' from the second btnadd, whose name box is already cleared, then Yes for the
                ' removal confirmation.
                Answer("OK", "Yes")
                Click(m.lbldoctors)
                ' Mehta is listed before Shah although Shah was added first, so the Doctor list
                ' comes back sorted by name.
                Assert.Equal("Dr. Mehta,Dr. Shah", listed)
                Assert.Equal({"Please insert Doctor's Name", "Do you really want to remove this doctor"}, Messages)
                Dim list As New ListBox
                ' GetDoctors fills any ListBox it is given, so a fresh one shows what the database
                ' holds after the removal.
                Call New Utilities().GetDoctors(list)
                Assert.Equal({"Dr. Mehta"}, list.Items.Cast(Of String))
            End Sub)
    End Sub

    ''' <summary>
    ''' Adds two shortcuts, removes one, and checks that a saved result is expanded while the
    ''' removed shortcut no longer is.
    ''' </summary>
    <Fact>
    Public Sub ShortcutsAreAddedExpandedOnSaveAndRemoved()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddDoctor(m, "Dr. Mehta")
                MainTests.AddPatient(m, "Asha Rao")
                WhenShown(Of Shortcuts)(Sub(f)
                                            f.txtshortcut.Text = "neg"
                                            f.txtmeaning.Text = "Negative"
                                            f.btnadd.PerformClick()
                                            f.txtshortcut.Text = "pos"
                                            f.txtmeaning.Text = "Positive"
                                            f.btnadd.PerformClick()
                                            f.listshortcuts.SelectedItem = "pos = Positive"
                                            f.btnremove.PerformClick()
                                            f.btnclose.PerformClick()
                                        End Sub)
                Click(m.lblshortcuts)
                WhenShown(Of HIV)(Sub(f)
                                      f.txtresult.Text = "neg"
                                      f.btnsave.PerformClick()
                                  End Sub)
                MainTests.OpenNew(m, "Asha Rao", m.test16)
                Dim result As New TextBox With {.Text = "pos"}
                ' "pos" was removed in the Shortcuts form, so ResolveShortcuts has nothing to
                ' expand and leaves the text as typed.
                Call New Utilities().ResolveShortcuts(result)
                Assert.Equal("pos", result.Text)
                Dim reopened As String = Nothing
                WhenShown(Of HIV)(Sub(f)
                                      reopened = f.txtresult.Text
                                      f.btnclose.PerformClick()
                                  End Sub)
                ' Refresh reloads the history for the selected patient; Enter on its first entry
                ' reopens the saved HIV report in the form registered just above.
                m.btnrefresh.PerformClick()
                m.listhistory.SelectedIndex = 0
                Press(m.listhistory, Keys.Enter)
                ' The result was typed as "neg" and reads back as "Negative", so the expansion
                ' happened before or during the save.
                Assert.Equal("Negative", reopened)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnalyserSetsTheAnalyserNames()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                WhenShown(Of Analyser)(Sub(f)
                                           f.txthaematology.Text = "Sysmex XP-100"
                                           f.txtchemistry.Text = "Erba Chem 5"
                                           f.btnsave.PerformClick()
                                       End Sub)
                Click(m.lblanalyser)
                ' Each analyser is looked up by its own key, "Hae" for the haematology box and
                ' "Chem" for the chemistry box.
                Assert.Equal("Sysmex XP-100", New Utilities().GetAnalyser("Hae"))
                Assert.Equal("Erba Chem 5", New Utilities().GetAnalyser("Chem"))
            End Sub)
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndRestoreBringsItBack()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                MainTests.AddPatient(m, "Asha Rao")
                Dim backup As String = IO.Path.GetFullPath("saved.mdb")
                ' Yes on this first pass leads to the copy and OK dismisses the notice that
                ' follows; a new PickFile handler is queued for each dialog.
                Answer("Yes", "OK")
                PickFile(backup)
                Click(m.lblbackup)
                ' Ravi Kumar exists only after the copy was made, so his absence after the restore
                ' shows the copied file was read back.
                MainTests.AddPatient(m, "Ravi Kumar")
                ' No on the second pass leads to the restore, as the final message confirms.
                Answer("No", "OK")
                PickFile(backup)
                Click(m.lblbackup)
                Assert.Equal({"Asha Rao"}, m.listpatient.Items.Cast(Of String))
                Assert.Equal("Database restored", Messages.Last())
            End Sub)
    End Sub

    <Fact>
    Public Sub TheLogoShowsTheProgramsNameAndVersion()
        Run(Sub()
                Dim m As Main = MainTests.StartMain()
                Click(m.piclogo)
                ' The logo shows exactly one message, holding the program's name and version.
                Assert.Equal({"Patho Lab Pro 1.0.0.0"}, Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub AWrongRegistrationKeyIsRefused()
        Run(Sub()
                Dim r As New Register
                r.Show()
                ' Two keys of different shape are tried, one well-formed Base64 and one that is
                ' not Base64 at all, and both must end in the same single message.
                r.txtkey.Text = Convert.ToBase64String(New Byte(255) {})
                r.btnregister.PerformClick()
                r.txtkey.Text = "not a key"
                r.btnregister.PerformClick()
                Assert.Equal({"The registration key is not valid", "The registration key is not valid"}, Messages)
                ' A refused key must neither register the program nor end the demo period.
                Assert.False(New Security().IsRegistered)
                Assert.False(New Security().DemoExpired())
            End Sub)
    End Sub
End Class
