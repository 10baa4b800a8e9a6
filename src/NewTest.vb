' Manages the DefinedTestMaster table through a form built around the testDetails grid. It lists
' each test's serial number, name and rate, and adds a new test only after a name check. Grid
' edits are written back by serial number, and a per-row note can be loaded and saved. Removing a
' grid row deletes the test by name. Each database method opens its own OleDb connection, runs one
' command and shows any exception text in a message box. The tempsrno field links a cell click to
' the Save button: a click sets it, and a successful save or row edit empties it again.
Imports System.Data.OleDb
Public Class NewTest
    Dim uti As New Utilities
    ''' <summary>
    ''' Holds the serial number of the last clicked row; while it is Nothing or empty, Save does
    ''' nothing.
    ''' </summary>
    Dim tempsrno As String

    Private Sub NewTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetTests()
        txttestname.Focus()
    End Sub

    Sub GetTests()
        Dim index As Integer = 0
        Dim conn As New OleDb.OleDbConnection(uti.DBStr)
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select SrNo,TestName,TestRate from [DefinedTestMaster] order by SrNo", conn)
        Dim rd As OleDb.OleDbDataReader

        ' Clearing first keeps rows from piling up, since GetTests is called again after each add
        ' and delete.
        testDetails.Rows.Clear()
        Try
            conn.Open()
            rd = cmd.ExecuteReader
            While rd.Read
                ' Rows are added in SrNo order; column 0 holds SrNo, column 1 the name and column
                ' 2 the rate, and the edit, click and delete handlers read those positions.
                testDetails.Rows.Insert(index)
                testDetails.Item(0, index).Value = (rd(0).ToString)
                testDetails.Item(1, index).Value = (rd(1).ToString)
                testDetails.Item(2, index).Value = (rd(2).ToString)
                index = index + 1
            End While
            rd.Close()
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub testDetails_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        UpdateRates(testDetails.Item(e.ColumnIndex - 1, e.RowIndex).Value, testDetails.Item(e.ColumnIndex, e.RowIndex).Value)
    End Sub

    Sub UpdateRates(ByVal test_name As String, ByVal rate As String)
        Dim conn As New OleDb.OleDbConnection(uti.DBStr)
        ' OleDb binds parameters by their order, not their names, so the Add calls must follow the
        ' placeholder order in the SQL.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Update [DefinedTestMaster] SET TestRate=@rate where TestName=@name", conn)
        ' CDbl runs before the Try, so a non-numeric rate raises out of this method instead of
        ' reaching the message box.
        cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(rate)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = test_name

        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Function ExistTestMaster(ByVal testname As String) As Boolean
        Dim ret_val As Boolean = False
        Dim conn As New OleDb.OleDbConnection(uti.DBStr)
        ' Any row returned by either half of the union means the name is already taken.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select TestName from [TestMaster] where TestName=@name union Select TestName from [DefinedTestMaster] where TestName=@defined", conn)
        Dim rd As OleDb.OleDbDataReader
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname
        cmd.Parameters.Add("@defined", OleDbType.VarChar).Value = testname

        Try
            conn.Open()
            rd = cmd.ExecuteReader
            If rd.HasRows Then
                ret_val = True
            End If
            conn.Close()
        Catch ex As Exception
            ' A failed check counts as a match, so no insert happens.
            ret_val = True
            conn.Close()
            MsgBox(ex.ToString)
        End Try

        Return ret_val
    End Function


    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' In VB an empty string equals Nothing, so blank text boxes also trigger this prompt.
        If (txttestname.Text = Nothing) Or (txtrate.Text = Nothing) Then
            MsgBox("Please enter Test Name & Rate", MsgBoxStyle.Information)
        Else
            ' The duplicate check reads TestMaster and DefinedTestMaster, which the insert below
            ' writes.
            If (ExistTestMaster(txttestname.Text) = True) Then
                MsgBox("Test Name already exists!!", MsgBoxStyle.Information)
            Else
                Dim conn As New OleDb.OleDbConnection(uti.DBStr)
                Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Insert into [DefinedTestMaster](TestName,TableName,TestRate,[Note]) values(@name,@table,@rate,@note)", conn)
                Try
                    cmd.Parameters.Add("@name", OleDbType.VarChar).Value = txttestname.Text
                    ' Every test added here records this same fixed table name.
                    cmd.Parameters.Add("@table", OleDbType.VarChar).Value = "DefineTestParameterValue"
                    ' CDbl is inside the Try, so a non-numeric rate shows the exception and
                    ' nothing is inserted.
                    cmd.Parameters.Add("@rate", OleDbType.Double).Value = CDbl(txtrate.Text)
                    cmd.Parameters.Add("@note", OleDbType.VarChar).Value = txtnote.Text
                    conn.Open()
                    cmd.ExecuteNonQuery()
                    conn.Close()

                    GetTests()
                    txtnote.Clear()
                    ' The rate box is reset to "0" rather than emptied, so the next add needs only
                    ' a name to pass the blank check.
                    txtrate.Text = "0"
                    txttestname.Clear()
                    txttestname.Focus()
                Catch ex As Exception
                    conn.Close()
                    MsgBox(ex.ToString)
                End Try
            End If
        End If
    End Sub

    Private Sub testDetails_CellEndEdit_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles testDetails.CellEndEdit
        ' The whole row is sent, so editing either the name or the rate rewrites both fields for
        ' that SrNo.
        UpdateTest(testDetails.Item(0, e.RowIndex).Value.ToString, testDetails.Item(1, e.RowIndex).Value.ToString, testDetails.Item(2, e.RowIndex).Value.ToString)
    End Sub

    Public Sub UpdateTest(ByVal srno As String, ByVal test As String, ByVal rate As String)
        Dim u As New Utilities
        Dim conn As New OleDb.OleDbConnection(u.DBStr)
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Update [DefinedTestMaster] SET TestName=@name,TestRate=@rate where SrNo=@srno", conn)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = test
        ' The rate is bound as text here, unlike the Double used when adding.
        cmd.Parameters.Add("@rate", OleDbType.VarChar).Value = rate
        cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = srno

        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()

            ' Clearing tempsrno means a later Save needs a new cell click first.
            txtnote.Clear()
            tempsrno = ""
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub testDetails_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles testDetails.CellClick
        ' An index of -1 marks a header cell, which has no row to read.
        If (e.RowIndex <> -1) And (e.ColumnIndex <> -1) Then
            tempsrno = testDetails.Item(0, e.RowIndex).Value
            GetNote(tempsrno)
        End If
    End Sub

    Sub GetNote(ByVal srno As String)
        Dim u As New Utilities
        Dim conn As New OleDb.OleDbConnection(u.DBStr)
        txtnote.Text = Nothing
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select Note from [DefinedTestMaster] where SrNo=@srno", conn)
        cmd.Parameters.Add("@srno", OleDbType.VarChar).Value = srno

        Try
            conn.Open()
            ' DBNull's string form is empty, so an empty or null note leaves the box blank.
            ' ExecuteScalar then runs a second time to fetch the value.
            If (cmd.ExecuteScalar().ToString <> System.DBNull.Value.ToString) Then
                txtnote.Text = cmd.ExecuteScalar()
            End If
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        ' Without a clicked row there is no serial number to update.
        If String.IsNullOrEmpty(tempsrno) Then
            Exit Sub
        End If
        Dim u As New Utilities
        Dim conn As New OleDb.OleDbConnection(u.DBStr)
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Update [DefinedTestMaster] SET [Note]=@note where SrNo=@srno", conn)
        cmd.Parameters.Add("@note", OleDbType.VarChar).Value = txtnote.Text
        ' CLng turns the grid's serial number into a number. For example, "12" becomes 12 and is
        ' bound as BigInt, while the other queries bind SrNo as text.
        cmd.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(tempsrno)

        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()

            tempsrno = ""
            txtnote.Clear()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub RemoveTest(ByVal testname As String)
        Dim u As New Utilities
        Dim conn As New OleDb.OleDbConnection(u.DBStr)
        ' The delete matches on name, so every row with that name is removed.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Delete from [DefinedTestMaster] where TestName=@name", conn)
        cmd.Parameters.Add("@name", OleDbType.VarChar).Value = testname

        Try
            conn.Open()
            cmd.ExecuteNonQuery()
            conn.Close()
        Catch ex As Exception
            conn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub testDetails_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles testDetails.UserDeletedRow
        ' The grid has already dropped the row when this event fires. Answering No only skips the
        ' database delete, and the reload below brings the row back.
        If MessageBox.Show("Deleting this test, will remove all reports of Patient" + vbCrLf + vbCrLf + "Do you really want to remove this Test?", "Patho Lab Pro", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            ' Cells(1) is the name column filled by GetTests.
            RemoveTest(e.Row.Cells(1).Value)
        End If

        GetTests()
    End Sub

End Class
