Imports System.Data.OleDb
''' <summary>
''' Groups the database lookups, inserts, updates and deletes used by the forms, plus report
''' printing and two non-database helpers. Most database methods open a fresh connection from DBStr,
''' run one statement, close it, and show any exception in a message box instead of raising it, so
''' callers get a default value when something fails.
''' </summary>
Public Class Utilities
#Region "Variables"
    ''' <summary>
    ''' The connection, command and reader fields are reassigned by each method that uses them. A
    ''' call made through the same instance while another method still holds an open connection
    ''' replaces that method's reference.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader

    ''' <summary>
    ''' The receipt report that PrintReceipt fills and prints. GetReportHead_Bill and
    ''' GetPatientDetails bind data to its subreports, so their effect shows only when this same
    ''' instance prints it.
    ''' </summary>
    Private bill As New BillReceipt
#End Region
#Region "Functions"
    ''' <summary>
    ''' Builds the OLE DB connection string. The database file is named without a folder, and the
    ''' password is read from the application settings on every call.
    ''' </summary>
    Function DBStr() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=PathoLab.mdb;Jet OLEDB:Database Password=" & My.Settings.DBPassword
    End Function
    ''' <summary>
    ''' Returns one more than the largest TestId in the table, for example 42 when the maximum is
    ''' 41. An empty table returns 1, because Max over no rows gives DBNull, whose text is empty. On
    ''' any error the message is shown and 0 is returned, since testId keeps its default.
    ''' </summary>
    Function GetNextTestId(ByVal table As String) As Long
        con = New OleDbConnection(DBStr)
        ' A table name cannot be a parameter, so it is spliced between brackets after every
        ' closing bracket is removed from it; that keeps the name inside the bracketed identifier.
        cmd = New OleDbCommand("Select Max(TestId) from [" & Replace(table, "]", "") & "]", con)
        Dim sTestId As String
        Dim testId As Long
        Try
            con.Open()
            sTestId = cmd.ExecuteScalar.ToString
            ' vbNullString compares equal to an empty string, so this branch catches the DBNull
            ' case described above.
            If sTestId = vbNullString Then
                testId = 1
            Else
                testId = CLng(sTestId) + 1
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return testId
    End Function
    ''' <summary>
    ''' Same numbering scheme, but only rows with the given TestName count, so each test name has
    ''' its own sequence within a shared table. With rows (CBC, 3) and (LFT, 7), CBC gets 4 and a
    ''' name with no rows gets 1.
    ''' </summary>
    Function GetNextTestId(ByVal table As String, ByVal testname As String) As Long
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Max(TestId) from [" & Replace(table, "]", "") & "] where TestName=@testname", con)
        ' OLE DB binds parameters by position, not by name. Across this class the order of the Add
        ' calls must therefore match the order of the placeholders in the SQL.
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testname
        Dim sTestId As String
        Dim testId As Long
        Try
            con.Open()
            sTestId = cmd.ExecuteScalar.ToString
            If sTestId = vbNullString Then
                testId = 1
            Else
                testId = CLng(sTestId) + 1
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return testId
    End Function
    ''' <summary>
    ''' Replaces the list contents with every doctor name in name order. If the query fails, the
    ''' list is left empty.
    ''' </summary>
    Sub GetDoctors(ByRef list As ListBox)
        list.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select DocName from [Doctor] order by DocName", con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    list.Items.Add(dr(0).ToString)
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Puts "All" and a separator line at indexes 0 and 1 before the sorted names, so doctor names
    ''' start at index 2 and callers must treat the first two entries as non-doctor choices.
    ''' </summary>
    Sub GetDoctors(ByRef cb As ComboBox)
        cb.Items.Clear()
        cb.Items.Add("All")
        cb.Items.Add("--------------------")
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select DocName from [Doctor] order by DocName", con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    cb.Items.Add(dr(0).ToString)
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the list contents with every patient name in name order. The list stays empty if
    ''' the query fails.
    ''' </summary>
    Sub GetPatients(ByRef list As ListBox)
        list.Items.Clear()
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select PatientName from [Patient] order by PatientName", con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    list.Items.Add(dr(0).ToString)
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one billing row from string inputs. testId goes through CLng before the Try, so
    ''' non-numeric text throws straight to the caller. The date and rate strings are converted by
    ''' the provider when the command runs, and a failure there is caught and shown.
    ''' </summary>
    Sub SaveTestBillHistory(ByVal testName As String, ByVal testId As String, ByVal testDate As String, ByVal patient As String, ByVal docName As String, ByVal rate As String)
        Dim query As String = "Insert into [TestBillHistory](TestName,TestId,TestDate,PatientName,DocName,TestRate) values (@testname,@testid,@testdate,@pname,@dname,@rate)"
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testName
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(testId)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testDate
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = docName
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = rate
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Parameters are added as date, rate, doctor, patient, id and name, which is the order their
    ''' placeholders appear across SET and WHERE. It changes every row matching patient, id and
    ''' name; when none match, nothing changes and no error is raised.
    ''' </summary>
    Sub UpdateTestBillHistory(ByVal testName As String, ByVal testId As String, ByVal testDate As String, ByVal patient As String, ByVal docName As String, ByVal rate As String)
        Dim query As String = "Update [TestBillHistory] SET TestDate=@testdate,TestRate=@rate,DocName=@docname where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testDate
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = rate
        cmd.Parameters.Add("@docname", OleDbType.VarChar).Value = docName
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(testId)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testName
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors SaveTestBillHistory for the test history table, storing the lab number as a Numeric
    ''' value in place of a rate.
    ''' </summary>
    Sub SaveTestHistory(ByVal testName As String, ByVal testId As String, ByVal testDate As String, ByVal patient As String, ByVal docName As String, ByVal labNo As String)
        Dim query As String = "Insert into [TestHistory](TestName,TestId,TestDate,PatientName,DocName,LabNo) values (@testname,@testid,@testdate,@pname,@dname,@labno)"
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testName
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(testId)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testDate
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = docName
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = labNo
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Changes only the date and lab number of rows keyed by patient, test id and name; the doctor
    ''' is left as it was.
    ''' </summary>
    Sub UpdateTestHistory(ByVal testName As String, ByVal testId As String, ByVal testDate As String, ByVal patient As String, ByVal labNo As String)
        Dim query As String = "Update [TestHistory] SET TestDate=@testdate, LabNo=@labno where PatientName=@pname and TestId=@testid and TestName=@testname"
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand(query, con)
        cmd.Parameters.Add("@testdate", OleDbType.Date).Value = testDate
        cmd.Parameters.Add("@labno", OleDbType.Numeric).Value = labNo
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(testId)
        cmd.Parameters.Add("@testname", OleDbType.VarChar).Value = testName
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            MsgBox(ex.ToString)
            con.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Finds processes with this process's name. If only this one exists, it returns False.
    ''' Otherwise it returns True when any of them started earlier, so the copy that started first
    ''' gets False and each later copy gets True.
    ''' </summary>
    Function AlreadyRunning() As Boolean
        Dim curProcess As Process = Process.GetCurrentProcess()
        Dim curName As String = curProcess.ProcessName
        Dim arrProcesses() As Process = System.Diagnostics.Process.GetProcessesByName(curName)
        If arrProcesses.Length = 1 Then
            Return False
        Else
            Dim intLoop As Integer
            For intLoop = 0 To arrProcesses.Length - 1
                If arrProcesses(intLoop).StartTime < curProcess.StartTime Then
                    Return True
                End If
            Next
            Return False
        End If
    End Function
    ''' <summary>
    ''' Counts case-sensitive occurrences of Chars by testing every window of its length, overlaps
    ''' included. For example, "aaa" searched for "aa" matches windows at positions 1 and 2, giving
    ''' 2. A search string longer than the text makes SearchLen zero or less, so the loop does not
    ''' run and 0 is returned.
    ''' </summary>
    Function CharCount(ByVal OrigString As String, ByVal Chars As String) As Long
        Dim TempStr As String
        Dim FindLen As Long
        Dim OrigLen As Long
        Dim SearchLen As Long
        Dim i As Long
        Dim Count As Long

        ' Leaving here returns the function's default value, 0.
        If OrigString = "" Then Exit Function
        OrigLen = Len(OrigString)           'Length of the main String
        FindLen = Len(Chars)                'Length of Character to search
        ' SearchLen is the last start position where a full window fits: a 10-character text and a
        ' 3-character search give 8.
        SearchLen = OrigLen - FindLen + 1   'Only need to search up to this point

        For i = 1 To SearchLen
            TempStr = Mid(OrigString, i, FindLen)
            If StrComp(TempStr, Chars, CompareMethod.Binary) = 0 Then
                Count = Count + 1
            End If
        Next
        CharCount = Count
    End Function
#End Region
    ''' <summary>
    ''' Treats the whole text of the box as a shortcut key and replaces it with the stored meaning.
    ''' With no match the text is left unchanged; with several matches, the last row read wins.
    ''' </summary>
    Sub ResolveShortcuts(ByRef txt As TextBox)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Meaning from [Shortcuts] Where Shortcut=@short", con)
        cmd.Parameters.Add("@short", OleDbType.VarChar).Value = txt.Text
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    txt.Text = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the TestNo of the last matching TestMaster row as text. It returns an empty string
    ''' when no row matches or the query fails.
    ''' </summary>
    Function GetTestNo(ByVal testname As String) As String
        Dim strTestNo As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TestNo from [TestMaster] Where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strTestNo = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strTestNo
    End Function
    ''' <summary>
    ''' Same pattern as GetTestNo, reading TableName instead. The result is an empty string when the
    ''' test is unknown.
    ''' </summary>
    Function GetTableName(ByVal testname As String) As String
        Dim strTableName As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TableName from [TestMaster] Where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strTableName = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strTableName
    End Function
    ''' <summary>
    ''' Convert.ToString turns both Nothing (no matching row) and DBNull into an empty string, which
    ''' the final check replaces with "0". So an unknown test, a null rate or a failed query all
    ''' yield "0".
    ''' </summary>
    Function GetTestRate(ByVal testname As String) As String
        Dim strRate As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TestRate from [TestMaster] where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            strRate = Convert.ToString(cmd.ExecuteScalar)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        If strRate = "" Then strRate = "0"
        Return strRate
    End Function
    ''' <summary>
    ''' Reads the rate recorded on this patient's bill rather than the master rate. CLng on testId
    ''' runs before the Try, so a non-numeric id reaches the caller as an exception.
    ''' </summary>
    Function GetTestRate(ByVal testname As String, ByVal testId As String, ByVal patient As String) As String
        Dim strRate As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TestRate from [TestBillHistory] where TestName=@name And TestId=@testid And PatientName=@pname", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = CLng(testId)
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = patient
        Try
            con.Open()
            strRate = Convert.ToString(cmd.ExecuteScalar)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        If strRate = "" Then strRate = "0"
        Return strRate
    End Function

    ''' <summary>
    ''' Deletes every row with this TestId from the named table. The table name is handled with the
    ''' same bracket splicing as GetNextTestId.
    ''' </summary>
    Sub RemoveTest(ByVal tablename As String, ByVal testid As Long)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Delete from [" & Replace(tablename, "]", "") & "] Where TestId=@testid", con)
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Removes every stored parameter value row for this test name and id.
    ''' </summary>
    Sub RemoveDefinedTest(ByVal testname As String, ByVal testid As Long)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Delete from [DefineTestParameterValue] Where TestName=@name and TestId=@testid", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' True when at least one DefinedTestMaster row has the name. False when there is none or the
    ''' query fails.
    ''' </summary>
    Function IsDefinedTest(ByVal testname As String) As Boolean
        Dim result As Boolean = False
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select * from [DefinedTestMaster] where TestName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                result = True
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return result
    End Function
    ''' <summary>
    ''' Runs two independent deletes on separate connections, neither filtered by patient. A failure
    ''' in the first is shown and the second still runs.
    ''' </summary>
    Sub RemoveTestHistory(ByVal testname As String, ByVal testid As Long)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Delete from [TestHistory] Where TestId=@testid and TestName=@testname", con)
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

        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Delete from [TestBillHistory] Where TestId=@testid and TestName=@testname", con)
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
    End Sub
    ''' <summary>
    ''' Returns the gender of the last matching patient row, or an empty string.
    ''' </summary>
    Function GetPatientGender(ByVal patientname As String) As String
        Dim strGender As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Gender from [Patient] Where PatientName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = patientname
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strGender = dr(0).ToString
                End While

            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strGender
    End Function
    ''' <summary>
    ''' Keeps the last PrintPref value read. PrintReceipt compares the result with "Blank".
    ''' </summary>
    Function GetPrintPref() As String
        con = New OleDbConnection(DBStr)
        Dim strPref As String = String.Empty
        cmd = New OleDbCommand("Select PrintPref from [PrintPreference]", con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strPref = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strPref
    End Function

    ''' <summary>
    ''' Returns the LabTitle of the last row in the Lab table, or an empty string when there is
    ''' none.
    ''' </summary>
    Function GetLabName() As String
        con = New OleDbConnection(DBStr)
        Dim strlabname As String = String.Empty
        cmd = New OleDbCommand("Select LabTitle from [Lab]", con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strlabname = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strlabname
    End Function
    ''' <summary>
    ''' With no matching patient, ExecuteScalar returns Nothing and ToString throws. The exception
    ''' is caught and shown, and an empty string is returned. A null blood group comes back as an
    ''' empty string.
    ''' </summary>
    Function GetBloodGroup(ByVal name As String) As String
        Dim strGroup As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select BloodGroup from [Patient] where PatientName=@name", con)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = name
        Try
            con.Open()
            strGroup = cmd.ExecuteScalar.ToString
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strGroup
    End Function
    ''' <summary>
    ''' "Hae" selects the Haematology column and "Chem" the Chemistry column. Any other name leaves
    ''' the command text empty, so executing it fails inside the Try and an empty string is returned
    ''' after the message.
    ''' </summary>
    Function GetAnalyser(ByVal name As String) As String
        con = New OleDbConnection(DBStr)
        Dim an As String = String.Empty
        Dim query As String = String.Empty
        If name = "Hae" Then
            query = "Select Haematology from [Analyser]"
        ElseIf name = "Chem" Then
            query = "Select Chemistry from [Analyser]"
        End If
        cmd = New OleDbCommand(query, con)
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    an = dr(0).ToString
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return an
    End Function
    ''' <summary>
    ''' The found flag separates an unknown ID from a stored empty password. An unknown ID with an
    ''' empty password would otherwise match the initial empty strpwd and be accepted.
    ''' </summary>
    Function IsLoginValid(ByVal id As String, ByVal pwd As String) As Boolean
        con = New OleDbConnection(DBStr)
        Dim strpwd As String = String.Empty
        Dim valid As Boolean = False
        Dim found As Boolean = False
        cmd = New OleDbCommand("Select Pwd from [Login] Where ID=@id", con)
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = id
        Try
            con.Open()
            dr = cmd.ExecuteReader
            If dr.HasRows Then
                While dr.Read
                    strpwd = dr(0).ToString
                    found = True
                End While
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        If found AndAlso pwd = strpwd Then valid = True
        Return valid
    End Function

    ''' <summary>
    ''' Parameters are added as password then ID, matching the placeholder order. An unknown ID
    ''' changes nothing and raises no error.
    ''' </summary>
    Sub UpdateNewPassword(ByVal id As String, ByVal newpwd As String)
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Update [Login] SET Pwd=@pwd where ID=@id", con)
        cmd.Parameters.Add("@pwd", OleDbType.VarChar).Value = newpwd
        cmd.Parameters.Add("@id", OleDbType.VarChar).Value = id
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same scheme as GetNextTestId, over LabNo in the Patient table: an empty table gives 1, and
    ''' an error gives 0 after the message.
    ''' </summary>
    Function GetNextLabNo() As Long
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select Max(LabNo) from [Patient]", con)
        Dim sLabNo As String
        Dim labNo As Long
        Try
            con.Open()
            sLabNo = cmd.ExecuteScalar.ToString
            If sLabNo = vbNullString Then
                labNo = 1
            Else
                labNo = CLng(sLabNo) + 1
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return labNo
    End Function
    ''' <summary>
    ''' If the print preference is "Blank", the report head subreport is filled first. Then the bill
    ''' rows for this test id and name are loaded, three text objects are set, the data is bound,
    ''' and one copy is printed (start and end page 0). With no matching row, Rows(0) throws, the
    ''' message is shown and nothing prints.
    ''' </summary>
    Sub PrintReceipt(ByVal strPatient As String, ByVal testid As String, ByVal testName As String, Optional ByVal title As String = Nothing)
        ' Running the gender and lab number lookups on this second instance leaves this instance's
        ' con untouched while it is open.
        Dim t As Utilities = New Utilities
        Dim dst As New DataSet1
        ' This call runs before con is assigned below, so its reuse of the shared fields does not
        ' disturb the connection this method opens.
        If GetPrintPref() = "Blank" Then
            GetReportHead_Bill()
        End If
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TestName,TestId,TestDate,DocName,TestRate,PatientName from [TestBillHistory] where TestId=@testid And TestName=@testName", con)
        ' The test id arrives as text and is converted by the provider for the BigInt parameter
        ' when the adapter runs.
        cmd.Parameters.Add("@testid", OleDbType.BigInt).Value = testid
        cmd.Parameters.Add("@testName", OleDbType.VarChar).Value = testName
        Dim txt As CrystalDecisions.CrystalReports.Engine.TextObject
        Try
            Dim da As New OleDbDataAdapter(cmd)
            con.Open()
            da.Fill(dst, "TestBillHistory")
            Dim dt As DataRow
            ' Only the first matching row supplies the date used for the lab number lookup.
            dt = dst.Tables("TestBillHistory").Rows(0)
            txt = bill.ReportDefinition.ReportObjects("txtgender")
            ' strPatient is used only for the gender text; the bill query itself is not filtered
            ' by patient.
            txt.Text = t.GetPatientGender(strPatient)
            txt = bill.ReportDefinition.ReportObjects("txtlabno")
            ' The date text is converted back to a Date for GetLabNo's parameter under the current
            ' culture's date format.
            txt.Text = t.GetLabNo(testid, testName, dt("TestDate").ToString)
            txt = bill.ReportDefinition.ReportObjects("txttitle")
            txt.Text = title
            bill.SetDataSource(dst)
            bill.SetDatabaseLogon("Admin", My.Settings.DBPassword)
            bill.VerifyDatabase()
            bill.Refresh()
            bill.PrintToPrinter(1, False, 0, 0)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses a local connection and command, so the shared fields are not touched. It fills the
    ''' Patient table of a new dataset and binds it to the PatientInfo.rpt subreport of bill.
    ''' </summary>
    Sub GetPatientDetails(ByVal pName As String)
        Dim dst As New DataSet1
        Dim connection As OleDbConnection = New OleDbConnection(DBStr)
        Dim cmd As OleDbCommand = New OleDbCommand("Select PatientName,Gender,ContactNo from [Patient] where PatientName=@pname", connection)
        cmd.Parameters.Add("@pname", OleDbType.VarChar).Value = pName
        Try
            Dim da As New OleDbDataAdapter(cmd)
            connection.Open()
            da.Fill(dst, "Patient")
            Dim rpt2 As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt2 = bill.OpenSubreport("PatientInfo.rpt")
            rpt2.SetDataSource(dst)
            connection.Close()
        Catch ex As Exception
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the Lab table of a new dataset and binds it to the ReportHead.rpt subreport.
    ''' PrintReceipt calls it before the main data is bound.
    ''' </summary>
    Sub GetReportHead_Bill()
        Dim dst As New DataSet1
        Dim connection As OleDbConnection = New OleDbConnection(DBStr)
        Dim cmd As OleDbCommand = New OleDbCommand("select * from [Lab]", connection)
        Try
            Dim da As New OleDbDataAdapter(cmd)
            connection.Open()
            da.Fill(dst, "Lab")
            Dim rpt2 As CrystalDecisions.CrystalReports.Engine.ReportDocument
            rpt2 = bill.OpenSubreport("ReportHead.rpt")
            rpt2.SetDataSource(dst)
            connection.Close()
        Catch ex As Exception
            connection.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the next lab number for one date: the largest LabNo on that date plus one, so a
    ''' maximum of 7 gives "8". A date with no rows yields DBNull, and CType to String throws
    ''' InvalidCastException, which sets "0" and so returns "1".
    ''' </summary>
    Function NewLabNo(ByVal dt As Date) As String
        Dim labno As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select max(LabNo) from [TestHistory] where [TestDate]=@date", con)
        cmd.Parameters.AddWithValue("@date", dt)
        Try
            con.Open()
            labno = CType(cmd.ExecuteScalar, String)
            con.Close()
        Catch ex As System.InvalidCastException
            con.Close()
            labno = "0"
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
            labno = "0"
        End Try
        ' At this point labno holds either numeric text or "0", so CLng converts it before one is
        ' added.
        labno = (CLng(labno) + 1).ToString
        Return labno
    End Function
    ''' <summary>
    ''' AddWithValue infers each parameter type from its value: the name and id as text, the date as
    ''' Date. With no matching row, ExecuteScalar returns Nothing and the result is Nothing. A null
    ''' LabNo throws on the cast, the message is shown, and the result is an empty string.
    ''' </summary>
    Function GetLabNo(ByVal testid As String, ByVal testname As String, ByVal testdate As Date) As String
        Dim lbno As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select LabNo from [TestHistory] where TestName=@name and TestId=@id and [TestDate]=@date", con)
        cmd.Parameters.AddWithValue("@name", testname)
        cmd.Parameters.AddWithValue("@id", testid)
        cmd.Parameters.AddWithValue("@date", testdate)
        Try
            con.Open()
            lbno = CType(cmd.ExecuteScalar, String)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return lbno
    End Function
    ''' <summary>
    ''' Declared without a return type, so the function returns Object holding the title string. It
    ''' returns Nothing when no CustomizedTest row has this id.
    ''' </summary>
    Function GetTitle(ByVal testid As String)
        Dim strtitle As String = String.Empty
        con = New OleDbConnection(DBStr)
        cmd = New OleDbCommand("Select TestTitle from [CustomizedTest] where TestId=@id", con)
        cmd.Parameters.AddWithValue("@id", testid)
        Try
            con.Open()
            strtitle = CType(cmd.ExecuteScalar, String)
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        Return strtitle
    End Function

End Class
