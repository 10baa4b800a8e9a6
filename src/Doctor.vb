Imports System.Data.OleDb

''' <summary>Lists, adds and removes the referring doctors.</summary>
Public Class Doctor
    ''' <summary>
    ''' The list is loaded from the database each time the form opens.
    ''' </summary>
    Private Sub Doctor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim u As New Utilities
        u.GetDoctors(listdoctors)
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' In VB an empty string compares equal to Nothing, so a blank box is rejected. A name made
        ' only of spaces still passes.
        If txtdocname.Text = Nothing Then
            MsgBox("Please insert Doctor's Name", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The box is cleared only when the insert succeeds, so a name that failed to save stays in
        ' the box for correction.
        If Execute("Insert into [Doctor](DocName) values (@dname)", txtdocname.Text) Then txtdocname.Clear()
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        ' With no doctor selected, the button does nothing and no confirmation is asked.
        If listdoctors.SelectedItem = Nothing Then Exit Sub
        If MessageBox.Show("Do you really want to remove this doctor", "Patho Lab", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Execute("Delete from [Doctor] where DocName=@dname", listdoctors.SelectedItem)
        End If
    End Sub

    Private Function Execute(ByVal sql As String, ByVal docname As String) As Boolean
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand(sql, con)
        cmd.Parameters.Add("@dname", OleDbType.VarChar).Value = docname
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.Message)
            Return False
        End Try
        u.GetDoctors(listdoctors)
        Return True
    End Function

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
