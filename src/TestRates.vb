''' <summary>
''' Loads every row of TestMaster into the testDetails grid when the form opens, and saves a rate
''' back as soon as a cell edit ends. GetTestRates reads the names and rates in name order into
''' columns 1 and 2, and numbers each row in column 0. CellEndEdit takes the edited cell as the rate
''' and the cell to its left as the test name, then UpdateRates writes the rate with a parameterized
''' UPDATE. Both database methods open their own connection from uti.DBStr and show any exception in
''' a message box.
''' </summary>
Public Class TestRates
    Dim uti As New Utilities
    Private Sub TestRates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetTestRates()
    End Sub
    Public Sub GetTestRates()
        Dim i As Integer = 0
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection(uti.DBStr)
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Select TestName,TestRate from [TestMaster] order by TestName", cn)
        Dim rd As OleDb.OleDbDataReader
        Try
            cn.Open()
            rd = cmd.ExecuteReader
            While (rd.Read)
                ' Inserting at i, the number of rows read so far, keeps the grid in the reader's
                ' TestName order, so row 0 shows serial 1, row 1 shows 2, and so on.
                testDetails.Rows.Insert(i)
                testDetails(0, i).Value = i + 1
                testDetails(1, i).Value = rd(0).ToString
                testDetails(2, i).Value = rd(1).ToString
                i = i + 1
            End While
            cn.Close()
        Catch ex As Exception
            ' Closing here too releases the connection when opening or reading fails partway.
            cn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub testDetails_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles testDetails.CellEndEdit
        Dim rate, tname As String
        rate = testDetails(e.ColumnIndex, e.RowIndex).Value.ToString
        ' The name is read from the column to the left of the edited one, so editing column 2
        ' pairs that rate with the test name in column 1.
        tname = testDetails(e.ColumnIndex - 1, e.RowIndex).Value
        UpdateRates(tname, rate)
    End Sub
    Public Sub UpdateRates(ByVal test_name As String, ByVal rate As String)
        Dim cn As OleDb.OleDbConnection = New OleDb.OleDbConnection(uti.DBStr)
        ' The row is matched by TestName alone, so every row sharing that name gets the new rate.
        Dim cmd As OleDb.OleDbCommand = New OleDb.OleDbCommand("Update [TestMaster] SET TestRate=@rate where TestName=@name", cn)
        Try
            ' OleDb binds parameters by position, so keep these in the SQL's order. A non-numeric
            ' rate throws here, and the Catch shows it.
            cmd.Parameters.Add("@rate", OleDb.OleDbType.Double).Value = CDbl(rate)
            cmd.Parameters.Add("@name", OleDb.OleDbType.VarChar).Value = test_name
            cn.Open()
            cmd.ExecuteNonQuery()
            cn.Close()
        Catch ex As Exception
            cn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
