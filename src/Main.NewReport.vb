' Opens the data-entry form for a chosen lab test, pre-filled with the patient and doctor selected
' on the main form, and keeps the patient list in step with a name search box. OpenTest_New
' branches on the test member to pick a report form. It copies the selected patient, the passed
' gender and the selected doctor into that form, asks Utilities for a lab number for today, marks
' the entry as New and shows the form modally. Typing in txtname drives GetPatientNames, which
' refills listpatient from the Patient table, while GetPatientDetails loads one patient's gender,
' address, contact number and blood group into the main form. Both queries build a fresh
' connection from Utilities.DBStr and store it, with the command, in the con and cmd members of
' Main.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the form for the current value of test, with gender supplied by the caller rather than
    ''' read here. A value that matches none of the cases, such as an empty string, falls through
    ''' the Select, which has no Case Else, and opens nothing.
    ''' </summary>
    Sub OpenTest_New(ByVal gender As String)
        ' Created before the Select so every branch can request a lab number; the BloodGroup
        ' branch does not use it.
        Dim obj As New Utilities
        ' test is a member of Main, not a parameter, so it must already hold one of the keys below
        ' (test1 to test30, OtherTest or CustomizedTest) when this runs; a case matches only on
        ' that exact text.
        Select Case test
            'Blood and Urine
            Case "test1"
                Dim bldurine As New BloodUrine
                ' SelectedItem is an Object copied into Text, and both the patient and doctor
                ' selections are read at call time, so they should be made before this method is
                ' called.
                bldurine.lblname.Text = listpatient.SelectedItem
                bldurine.lblgender.Text = gender
                bldurine.lbldoc.Text = listdoctors.SelectedItem
                ' Date.Now.Date strips the time of day, so a call at 14:30 passes that day at
                ' 00:00 and NewLabNo sees only the calendar day.
                bldurine.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                ' Every branch except BloodGroup writes New into lblaction, marking the form as
                ' opened from here for a new entry.
                bldurine.lblaction.Text = "New"
                ' ShowDialog is modal, so OpenTest_New returns only after the user closes the
                ' form.
                bldurine.ShowDialog()

                'Blood
            Case "test2"
                ' Each remaining case repeats the same six steps with a different form type.
                ' Adding a test means adding its own Case that sets the same controls, because
                ' each form is handled through its own type.
                Dim frmBlood As New Blood
                frmBlood.lblname.Text = listpatient.SelectedItem
                frmBlood.lblgender.Text = gender
                frmBlood.lbldoc.Text = listdoctors.SelectedItem
                frmBlood.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmBlood.lblaction.Text = "New"
                frmBlood.ShowDialog()

                'Urine
            Case "test3"
                Dim frmUrine As New Urine
                frmUrine.lblname.Text = listpatient.SelectedItem
                frmUrine.lblgender.Text = gender
                frmUrine.lbldoc.Text = listdoctors.SelectedItem
                frmUrine.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmUrine.lblaction.Text = "New"
                frmUrine.ShowDialog()

                'CSF Report
            Case "test4"
                Dim frmCSF As New CSF
                frmCSF.lblname.Text = listpatient.SelectedItem
                frmCSF.lblgender.Text = gender
                frmCSF.lbldoc.Text = listdoctors.SelectedItem
                frmCSF.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmCSF.lblaction.Text = "New"
                frmCSF.ShowDialog()

                'Semen Report
            Case "test5"
                Dim frmSemen As New Semen
                frmSemen.lblname.Text = listpatient.SelectedItem
                frmSemen.lblgender.Text = gender
                frmSemen.lbldoc.Text = listdoctors.SelectedItem
                frmSemen.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmSemen.lblaction.Text = "New"
                frmSemen.ShowDialog()

                'Serum Lipid Report
            Case "test6"
                Dim frmSerumLipid As New SerumLipid
                frmSerumLipid.lblname.Text = listpatient.SelectedItem
                frmSerumLipid.lblgender.Text = gender
                frmSerumLipid.lbldoc.Text = listdoctors.SelectedItem
                frmSerumLipid.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmSerumLipid.lblaction.Text = "New"
                frmSerumLipid.ShowDialog()

                'Glucose Test
            Case "test7"
                Dim glucose As New GlucoseTest
                glucose.lblname.Text = listpatient.SelectedItem
                glucose.lblgender.Text = gender
                glucose.lbldoc.Text = listdoctors.SelectedItem
                glucose.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                glucose.lblaction.Text = "New"
                glucose.ShowDialog()

                'Faeces
            Case "test8"
                Dim frmFaeces As New Faeces
                frmFaeces.lblname.Text = listpatient.SelectedItem
                frmFaeces.lblgender.Text = gender
                frmFaeces.lbldoc.Text = listdoctors.SelectedItem
                frmFaeces.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmFaeces.lblaction.Text = "New"
                frmFaeces.ShowDialog()

                'Prothrombin
            Case "test9"
                Dim frmProthrombin As New Prothrombin
                frmProthrombin.lblname.Text = listpatient.SelectedItem
                frmProthrombin.lblgender.Text = gender
                frmProthrombin.lbldoc.Text = listdoctors.SelectedItem
                frmProthrombin.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmProthrombin.lblaction.Text = "New"
                frmProthrombin.ShowDialog()

                'Electrolyte
            Case "test10"
                Dim frmElectrolyte As New Electrolyte
                frmElectrolyte.lblname.Text = listpatient.SelectedItem
                frmElectrolyte.lblgender.Text = gender
                frmElectrolyte.lbldoc.Text = listdoctors.SelectedItem
                frmElectrolyte.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmElectrolyte.lblaction.Text = "New"
                frmElectrolyte.ShowDialog()

                'Maleria
            Case "test11"
                Dim frmMaleria As New Maleria
                frmMaleria.lblname.Text = listpatient.SelectedItem
                frmMaleria.lblgender.Text = gender
                frmMaleria.lbldoc.Text = listdoctors.SelectedItem
                frmMaleria.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmMaleria.lblaction.Text = "New"
                frmMaleria.ShowDialog()

                'Australia
            Case "test12"
                Dim frmAustralia As New Australia
                frmAustralia.lblname.Text = listpatient.SelectedItem
                frmAustralia.lblgender.Text = gender
                frmAustralia.lbldoc.Text = listdoctors.SelectedItem
                frmAustralia.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmAustralia.lblaction.Text = "New"
                frmAustralia.ShowDialog()

                'R.A. Test
            Case "test13"
                Dim frmRATest As New RATest
                frmRATest.lblname.Text = listpatient.SelectedItem
                frmRATest.lblgender.Text = gender
                frmRATest.lbldoc.Text = listdoctors.SelectedItem
                frmRATest.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmRATest.lblaction.Text = "New"
                frmRATest.ShowDialog()

                'VD Test
            Case "test14"
                Dim frmVDTest As New VDTest
                frmVDTest.lblname.Text = listpatient.SelectedItem
                frmVDTest.lblgender.Text = gender
                frmVDTest.lbldoc.Text = listdoctors.SelectedItem
                frmVDTest.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmVDTest.lblaction.Text = "New"
                frmVDTest.ShowDialog()

                'Urine for HCG
            Case "test15"
                Dim hcg As New UrineforHCG
                hcg.lblname.Text = listpatient.SelectedItem
                hcg.lblgender.Text = gender
                hcg.lbldoc.Text = listdoctors.SelectedItem
                hcg.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                hcg.lblaction.Text = "New"
                hcg.ShowDialog()

                'HIV 1 & 2
            Case "test16"
                Dim frmHIV As New HIV
                frmHIV.lblname.Text = listpatient.SelectedItem
                frmHIV.lblgender.Text = gender
                frmHIV.lbldoc.Text = listdoctors.SelectedItem
                frmHIV.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmHIV.lblaction.Text = "New"
                frmHIV.ShowDialog()

                'Tuberculin
            Case "test17"
                Dim tub As New Tuberculin
                tub.lblname.Text = listpatient.SelectedItem
                tub.lblgender.Text = gender
                tub.lbldoc.Text = listdoctors.SelectedItem
                tub.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                tub.lblaction.Text = "New"
                tub.ShowDialog()

                'Anti Streptolysin
            Case "test18"
                Dim ASO As New AntiStreptolysin
                ASO.lblname.Text = listpatient.SelectedItem
                ASO.lblgender.Text = gender
                ASO.lbldoc.Text = listdoctors.SelectedItem
                ASO.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                ASO.lblaction.Text = "New"
                ASO.ShowDialog()

                'Glycosylated Hemoglobin
            Case "test19"
                Dim glyco As New Glycosylated
                glyco.lblname.Text = listpatient.SelectedItem
                glyco.lblgender.Text = gender
                glyco.lbldoc.Text = listdoctors.SelectedItem
                glyco.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                glyco.lblaction.Text = "New"
                glyco.ShowDialog()

                'Fluid
            Case "test20"
                Dim frmFluid As New Fluid
                frmFluid.lblname.Text = listpatient.SelectedItem
                frmFluid.lblgender.Text = gender
                frmFluid.lbldoc.Text = listdoctors.SelectedItem
                frmFluid.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmFluid.lblaction.Text = "New"
                frmFluid.ShowDialog()

                'Biochemical Test
            Case "test21"
                Dim bio As New Biochemical
                bio.lblname.Text = listpatient.SelectedItem
                bio.lblgender.Text = gender
                bio.lbldoc.Text = listdoctors.SelectedItem
                bio.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                bio.lblaction.Text = "New"
                bio.ShowDialog()

                'Full Hemogram [CBC]
            Case "test22"
                Dim frmCBC As New CBC
                frmCBC.lblname.Text = listpatient.SelectedItem
                frmCBC.lblgender.Text = gender
                frmCBC.lbldoc.Text = listdoctors.SelectedItem
                frmCBC.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmCBC.lblaction.Text = "New"
                frmCBC.ShowDialog()

                'Haemoglobin
            Case "test23"
                Dim frmHaemoglobin As New Haemoglobin
                frmHaemoglobin.lblname.Text = listpatient.SelectedItem
                frmHaemoglobin.lblgender.Text = gender
                frmHaemoglobin.lbldoc.Text = listdoctors.SelectedItem
                frmHaemoglobin.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmHaemoglobin.lblaction.Text = "New"
                frmHaemoglobin.ShowDialog()

                'SickleCell Test
            Case "test24"
                Dim frmSickleCells As New SickleCells
                frmSickleCells.lblname.Text = listpatient.SelectedItem
                frmSickleCells.lblgender.Text = gender
                frmSickleCells.lbldoc.Text = listdoctors.SelectedItem
                frmSickleCells.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmSickleCells.lblaction.Text = "New"
                frmSickleCells.ShowDialog()

                'ESR
            Case "test25"
                Dim frmESR As New ESR
                frmESR.lblname.Text = listpatient.SelectedItem
                frmESR.lblgender.Text = gender
                frmESR.lbldoc.Text = listdoctors.SelectedItem
                frmESR.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmESR.lblaction.Text = "New"
                frmESR.ShowDialog()

                'BloodGroup
            Case "test26"
                ' BloodGroup receives only the name, the gender and the main form's blood group.
                ' No doctor, lab number or action is set, so this branch requests no lab number.
                Dim frmBloodGroup As New BloodGroup
                frmBloodGroup.lblname.Text = listpatient.SelectedItem
                frmBloodGroup.lblgender.Text = gender
                ' The main form's choice is copied only when it is not Not Available; otherwise
                ' the dialog's combo keeps its own initial selection.
                If cbbloodgroup.SelectedItem <> "Not Available" Then
                    frmBloodGroup.cbbloodgroup.SelectedItem = cbbloodgroup.SelectedItem
                End If
                frmBloodGroup.ShowDialog()

                'Dengue
            Case "test27"
                Dim frmDengue As New Dengue
                frmDengue.lblname.Text = listpatient.SelectedItem
                frmDengue.lblgender.Text = gender
                frmDengue.lbldoc.Text = listdoctors.SelectedItem
                frmDengue.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmDengue.lblaction.Text = "New"
                frmDengue.ShowDialog()

                'Urine Protein
            Case "test28"
                Dim protein As New UrineProtein
                protein.lblname.Text = listpatient.SelectedItem
                protein.lblgender.Text = gender
                protein.lbldoc.Text = listdoctors.SelectedItem
                protein.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                protein.lblaction.Text = "New"
                protein.ShowDialog()

                'T.F.T.
            Case "test29"
                Dim frmTFT As New TFT
                frmTFT.lblname.Text = listpatient.SelectedItem
                frmTFT.lblgender.Text = gender
                frmTFT.lbldoc.Text = listdoctors.SelectedItem
                frmTFT.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmTFT.lblaction.Text = "New"
                frmTFT.ShowDialog()

                'A.S.R.
            Case "test30"
                Dim frmASR As New ASR
                frmASR.lblname.Text = listpatient.SelectedItem
                frmASR.lblgender.Text = gender
                frmASR.lbldoc.Text = listdoctors.SelectedItem
                frmASR.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                frmASR.lblaction.Text = "New"
                frmASR.ShowDialog()

                'OtherTest
            Case "OtherTest"
                Dim other As New OtherTest
                other.lblname.Text = listpatient.SelectedItem
                other.lblgender.Text = gender
                other.lbldoc.Text = listdoctors.SelectedItem
                other.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                other.lblaction.Text = "New"
                other.ShowDialog()

                'CustomizedTest
            Case "CustomizedTest"
                Dim cust As New CustomizedTest
                cust.lblname.Text = listpatient.SelectedItem
                cust.lblgender.Text = gender
                cust.lbldoc.Text = listdoctors.SelectedItem
                cust.txtlabno.Text = obj.NewLabNo(Date.Now.Date)
                cust.lblaction.Text = "New"
                cust.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each typed or deleted character re-queries the Patient table and
    ''' rebuilds the list.
    ''' </summary>
    Private Sub txtname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        GetPatientNames(txtname.Text)
    End Sub

    ''' <summary>
    ''' Fills listpatient with every patient name that contains str, sorted by name.
    ''' </summary>
    Sub GetPatientNames(ByVal str As String)
        Dim obj As New Utilities
        ' Clearing before the query means a failed query leaves an empty or partial list rather
        ' than stale names; it also drops any current selection that OpenTest_New would read.
        listpatient.Items.Clear()
        ' con and cmd are members of Main, not locals, so this call replaces whatever connection
        ' and command another method left in them.
        con = New OleDbConnection(obj.DBStr)
        cmd = New OleDbCommand("Select PatientName from [Patient] where PatientName like @name order by PatientName", con)
        ' The search text is bound as a parameter and wrapped in wildcards. Typing an gives %an%,
        ' which matches names containing an anywhere, and an empty box gives %%, which matches
        ' every name. OleDb binds parameters by position, so the @name label only has to line up
        ' with the single placeholder.
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = "%" & str & "%"
        Try
            con.Open()
            ' dr is also a Main member; only the first column, PatientName, is read from each row.
            dr = cmd.ExecuteReader
            Do While dr.Read
                listpatient.Items.Add(dr.Item(0).ToString)
            Loop
            ' The reader is closed before the connection, and on the success path both are
            ' released here.
            dr.Close()
            con.Close()
        Catch ex As Exception
            ' On any failure the connection is closed and the full exception text, stack trace
            ' included, is shown; the list keeps whatever names were added before the error.
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads one patient's details into the main form, matching the name exactly. Nothing is
    ''' returned and nothing is cleared first, so a name with no matching row leaves the previous
    ''' patient's values on screen.
    ''' </summary>
    Sub GetPatientDetails(ByVal name As String)
        Dim reader As OleDbDataReader
        Dim obj As New Utilities
        con = New OleDbConnection(obj.DBStr)
        ' Columns are read below by index (1 Gender, 2 Address, 3 ContactNo, 4 BloodGroup), so
        ' reordering this select list would shift every field.
        cmd = New OleDbCommand("Select PatientName, Gender, Address, ContactNo, BloodGroup from [Patient] where PatientName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            reader = cmd.ExecuteReader
            ' If several rows share the name, each row overwrites the controls and the last row
            ' read wins.
            Do While reader.Read
                ' Only the exact strings Male and Female set a radio button; any other value,
                ' including an empty one, leaves both buttons as they were.
                If reader.Item(1).ToString = "Male" Then
                    rbmale.Checked = True
                ElseIf reader.Item(1).ToString = "Female" Then
                    rbfemale.Checked = True
                End If
                ' ToString turns a DBNull column into an empty string, so a missing address or
                ' contact clears the box instead of raising an error.
                txtaddress.Text = reader.Item(2).ToString
                txtcontact.Text = reader.Item(3).ToString
                cbbloodgroup.SelectedItem = reader.Item(4).ToString
            Loop
            reader.Close()
            con.Close()
        Catch ex As Exception
            ' reader is local here, unlike dr in GetPatientNames; on failure only the connection
            ' is closed before the exception text is shown.
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

End Class
