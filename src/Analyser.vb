Imports System.Data.OleDb

''' <summary>Sets the haematology and chemistry analyser names that the reports print.</summary>
Public Class Analyser
    ''' <summary>
    ''' Fills both boxes from the stored values by passing "Hae" and "Chem" to GetAnalyser, so the
    ''' user edits what the reports currently print.
    ''' </summary>
    Private Sub Analyser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim u As New Utilities
        txthaematology.Text = u.GetAnalyser("Hae")
        txtchemistry.Text = u.GetAnalyser("Chem")
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        ' The UPDATE has no WHERE clause, so both names go to every row of Analyser. OleDb binds
        ' parameters by position, so @hae must be added before @chem to match the SQL.
        Dim cmd As New OleDbCommand("Update [Analyser] SET Haematology=@hae, Chemistry=@chem", con)
        cmd.Parameters.Add("@hae", OleDbType.VarChar).Value = txthaematology.Text
        cmd.Parameters.Add("@chem", OleDbType.VarChar).Value = txtchemistry.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The form closes only after a successful save. On failure the error is shown and the
            ' form stays open with the user's edits.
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
