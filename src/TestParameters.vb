' Edits the list of parameters belonging to a defined test, stored in an OLE DB database. On load,
' and again after the new-test dialog closes, the combo box is filled with test names. Picking a
' test loads its DefineTest rows into the grid, with SrNo in column 0 serving as the row key. Add,
' cell edit and row delete each run one parameterized insert, update or delete. Add and delete
' then reload the grid so it mirrors the stored rows. Each method opens and closes its own
' connection from Utilities.DBStr and shows any exception in a message box.
Imports System.Data.OleDb

Public Class TestParameters
    ''' <summary>
    ''' Shows the new-test dialog modally, then reloads the combo box so a test created there can be
    ''' picked; clearing the items also drops the current selection.
    ''' </summary>
    Private Sub lknewtest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lknewtest.LinkClicked
        Dim newtest As NewTest
        newtest = New NewTest
        newtest.ShowDialog()
        Call GetTests(cbtest)
    End Sub

    ''' <summary>
    ''' Fills the combo box with every TestName in alphabetical order, replacing whatever it held
    ''' before; with no rows it is simply left empty.
    ''' </summary>
    Sub GetTests(ByRef cb As ComboBox)
        Dim command As OleDbCommand
        Dim connection As OleDbConnection
        Dim tempReader As OleDbDataReader
        Dim util As Utilities
        cb.Items.Clear()
        util = New Utilities
        connection = New OleDbConnection(util.DBStr)
        command = New OleDbCommand("Select TestName from [DefinedTestMaster] order by TestName", connection)
        Try
            connection.Open()
            tempReader = command.ExecuteReader
            If tempReader.HasRows Then
                While tempReader.Read
                    cb.Items.Add(tempReader(0).ToString)
                End While
                tempReader.Close()
            End If
            connection.Close()
        Catch excp As Exception
            connection.Close()
            MsgBox(excp.ToString)
        End Try
    End Sub

    Private Sub TestParameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call GetTests(cbtest)
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' SelectedIndex is -1 when nothing is chosen, for example after GetTests clears the items, so
    ''' no lookup runs then.
    ''' </summary>
    Private Sub cbtest_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbtest.SelectedIndexChanged
        If cbtest.SelectedIndex <> -1 Then
           Call GetParameters(cbtest.SelectedItem)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the grid from the database for one test; callers rely on this to undo or refresh
    ''' anything shown in the grid.
    ''' </summary>
    Public Sub GetParameters(ByVal testname As String)
        Dim command As OleDbCommand
        Dim connection As OleDbConnection
        Dim tempReader As OleDbDataReader
        Dim util As Utilities
        Dim i As Integer
        util = New Utilities
        i = 0

        connection = New OleDbConnection(util.DBStr)
        ' Column 0 receives SrNo, which UpdateParameter and RemoveParameter later use to find the
        ' row again.
        command = New OleDbCommand("Select SrNo,Parameter,Range from [DefineTest] where TestName=@name order by SrNo", connection)
        command.Parameters.Add("@name", OleDbType.VarChar).Value = testname

        testDetails.Rows.Clear()
        Try
            connection.Open()
            tempReader = command.ExecuteReader
            While tempReader.Read
                ' Inserting at index i, which counts up from 0, keeps grid rows in the SrNo order
                ' the query returns.
                testDetails.Rows.Insert(i)
                testDetails.Item(0, i).Value = tempReader(0).ToString
                testDetails.Item(1, i).Value = tempReader(1).ToString
                testDetails.Item(2, i).Value = tempReader(2).ToString
                i = i + 1
            End While
            tempReader.Close()
            connection.Close()
        Catch excp As Exception
            connection.Close()
            MsgBox(excp.ToString)
        End Try
    End Sub


    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        Dim Util As Utilities
        Dim command As OleDbCommand
        Dim connection As OleDbConnection
        Util = New Utilities
        ' Twenty-five or more rows already in the grid block the insert, for example 25 rows gives
        ' 25 > 24 and exits.
        If testDetails.Rows.Count > 24 Then
            MsgBox("Cannot add more than 25 Parameters!!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If cbtest.SelectedIndex <> -1 Then
            ' In Visual Basic an empty string compares equal to Nothing, so blank text boxes stop
            ' the insert.
            If txtpara.Text = Nothing Or txtrange.Text = Nothing Then
                MsgBox("Please enter Test Parameter & Range", MsgBoxStyle.Information)
                Exit Sub
            End If
            connection = New OleDbConnection(Util.DBStr)
            ' SrNo is not supplied here, so its value comes from the database; the reload below is
            ' what brings it into the grid.
            command = New OleDbCommand("Insert into [DefineTest](TestName,Parameter,Range) values(@name,@para,@range)", connection)
            command.Parameters.Add("@name", OleDbType.VarChar).Value = cbtest.SelectedItem
            command.Parameters.Add("@para", OleDbType.VarChar).Value = txtpara.Text
            command.Parameters.Add("@range", OleDbType.VarChar).Value = txtrange.Text
            Try
                connection.Open()
                command.ExecuteNonQuery()
                connection.Close()
                ' Reloading picks up the new row with its SrNo; the inputs are cleared and focus
                ' returns to the parameter box for the next entry.
                Call GetParameters(cbtest.SelectedItem)
                txtrange.Clear()
                txtpara.Clear()
                txtpara.Focus()
            Catch excp As Exception
                connection.Close()
                MsgBox(excp.ToString)
            End Try
        Else
            MsgBox("Please select test!", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub testDetails_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles testDetails.CellEndEdit
        Dim srno, param, range As String
        srno = testDetails.Item(0, e.RowIndex).Value
        ' A cleared cell holds DBNull, which ToString turns into a blank.
        param = testDetails.Item(1, e.RowIndex).Value.ToString
        range = testDetails.Item(2, e.RowIndex).Value.ToString
        ' When either cell ends up blank, nothing is written, so the edit exists only in the grid
        ' until the next reload.
        If param = Nothing Or range = Nothing Then
            MsgBox("Please insert Parameter & Range", MsgBoxStyle.Information)
            Exit Sub
        End If
        Call UpdateParameter(srno, param, range)
    End Sub

    ''' <summary>
    ''' Writes the edited text of one grid row back to the database, matched by its SrNo.
    ''' </summary>
    Public Sub UpdateParameter(ByVal srno As String, ByVal param As String, ByVal range As String)
        Dim command As OleDbCommand
        Dim connection As OleDbConnection
        Dim util As Utilities
        util = New Utilities
        connection = New OleDbConnection(util.DBStr)
        command = New OleDbCommand("Update [DefineTest] SET Parameter=@para,Range=@range where SrNo=@srno", connection)
        command.Parameters.Add("@para", OleDbType.VarChar).Value = param
        command.Parameters.Add("@range", OleDbType.VarChar).Value = range
        command.Parameters.Add("@srno", OleDbType.VarChar).Value = srno
        Try
            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()
        Catch excp As Exception
            connection.Close()
            MsgBox(excp.ToString)
        End Try
    End Sub

    Public Sub RemoveParameter(ByVal srno As String)
        Dim command As OleDbCommand
        Dim connection As OleDbConnection
        Dim util As Utilities
        util = New Utilities
        connection = New OleDbConnection(util.DBStr)
        command = New OleDbCommand("Delete from [DefineTest] where SrNo=@srno", connection)
        ' The SrNo text taken from the grid is converted to a Long for the key comparison.
        command.Parameters.Add("@srno", OleDbType.BigInt).Value = CLng(srno)
        Try
            connection.Open()
            command.ExecuteNonQuery()
            connection.Close()
        Catch excp As Exception
            connection.Close()
            MsgBox(excp.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The grid has already removed the row before this handler runs, so answering No leaves the
    ''' database unchanged. The reload below then brings the row back.
    ''' </summary>
    Private Sub testDetails_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles testDetails.UserDeletedRow
        Select Case MessageBox.Show("Do you really want to remove this Parameter?", "Patho Lab Pro", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            Case Windows.Forms.DialogResult.Yes
                ' Cell 0 of the removed row holds its SrNo, which is the delete key.
                Call RemoveParameter(e.Row.Cells(0).Value)
        End Select
        Call GetParameters(cbtest.SelectedItem)
    End Sub
End Class
