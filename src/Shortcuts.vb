Imports System.Data.OleDb

''' <summary>
''' Lists, adds and removes the shortcuts that the test forms expand on save; each is listed as
''' "Shortcut = Meaning".
''' </summary>
Public Class Shortcuts
    ''' <summary>
    ''' Loading fills the list at once, so the existing shortcuts show before any add or remove.
    ''' </summary>
    Private Sub Shortcuts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetShortcuts()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the Shortcuts table in Shortcut order. Each entry is "Shortcut =
    ''' Meaning", and btnremove_Click relies on the text before the first " = " being the shortcut.
    ''' </summary>
    Sub GetShortcuts()
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Select Shortcut, Meaning from [Shortcuts] order by Shortcut", con)
        ' The list is cleared before the query runs, so a database error leaves it empty rather
        ' than stale.
        listshortcuts.Items.Clear()
        Try
            con.Open()
            Dim dr As OleDbDataReader = cmd.ExecuteReader
            While dr.Read
                listshortcuts.Items.Add(dr(0).ToString & " = " & dr(1).ToString)
            End While
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub btnadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd.Click
        ' Under VB string comparison an empty text box equals Nothing, so leaving either box blank
        ' stops the insert. Text made only of spaces still passes.
        If txtshortcut.Text = Nothing Or txtmeaning.Text = Nothing Then
            MsgBox("Please enter Shortcut & Meaning", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Insert into [Shortcuts](Shortcut,Meaning) values (@short,@meaning)", con)
        cmd.Parameters.Add("@short", OleDbType.VarChar).Value = txtshortcut.Text
        cmd.Parameters.Add("@meaning", OleDbType.VarChar).Value = txtmeaning.Text
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
            ' The boxes are cleared only after a successful insert, so a failed entry stays in
            ' place for another try.
            txtshortcut.Clear()
            txtmeaning.Clear()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        ' This runs after success and failure alike, so the list is reread from the table either
        ' way.
        GetShortcuts()
    End Sub

    Private Sub btnremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnremove.Click
        If listshortcuts.SelectedItem = Nothing Then Exit Sub
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Delete from [Shortcuts] where Shortcut=@short", con)
        ' For the entry "ab = absent", Split gives "ab" as element 0. Every row with that Shortcut
        ' is then deleted.
        cmd.Parameters.Add("@short", OleDbType.VarChar).Value = Split(listshortcuts.SelectedItem, " = ")(0)
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
        End Try
        GetShortcuts()
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub
End Class
