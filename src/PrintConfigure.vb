' Lets the user choose whether printing uses blank paper or letterhead. The choice is stored as
' text in the PrintPref column of the PrintPreference table. Loading the form reads that value to
' set the radio buttons, and saving writes the chosen text back and then closes the form.
Imports System.Data
Imports System.Data.OleDb

Public Class PrintConfigure

    Dim con As OleDbConnection
    Dim cmd As OleDbCommand

    Private Sub PrintConfigure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim obj As New Utilities

        con = New OleDbConnection(obj.DBStr)

        cmd = New OleDbCommand("Select PrintPref from [PrintPreference]", con)

        Try
            con.Open()
            ' Only the exact text "Blank" selects the blank option, and any other value selects
            ' letterhead. If the table has no row, ExecuteScalar returns Nothing and the ToString
            ' call throws into the handler below.
            If cmd.ExecuteScalar.ToString = "Blank" Then
                rbblank.Checked = True
            Else
                rbletterhead.Checked = True
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        Dim obj As New Utilities
        con = New OleDbConnection(obj.DBStr)
        ' The UPDATE has no WHERE clause, so every row in the table gets the chosen value.
        cmd = New OleDbCommand("Update [PrintPreference] SET PrintPref=@pref", con)
        If rbblank.Checked = True Then
            cmd.Parameters.Add("@pref", OleDbType.VarChar).Value = "Blank"
        ElseIf rbletterhead.Checked = True Then
            cmd.Parameters.Add("@pref", OleDbType.VarChar).Value = "Letter Head"
        End If
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The form closes only after a successful write; if the write fails, the form stays
            ' open and shows the error message.
            Me.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
