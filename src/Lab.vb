Imports System.Data.OleDb

''' <summary>Edits the lab's row in Lab: its title heads Main and the printed reports.</summary>
Public Class Lab
    ''' <summary>
    ''' Shows the current title, read through GetLabName, so the user edits the stored value.
    ''' </summary>
    Private Sub Lab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim u As New Utilities
        txtlabtitle.Text = u.GetLabName
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        ' The UPDATE has no WHERE clause, so every row in Lab receives the title. The form closes
        ' only after a successful save. On failure the error is shown and the form stays open with
        ' the typed title.
        Dim cmd As New OleDbCommand("Update [Lab] SET LabTitle=@title", con)
        cmd.Parameters.Add("@title", OleDbType.VarChar).Value = txtlabtitle.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            Me.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
