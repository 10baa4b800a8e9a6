''' <summary>
''' Asks for the registration key once the demo period is over. The key is stored only when it
''' passes Security's check; closing the form unregistered ends the program.
''' </summary>
Public Class Register
    Private Sub btnregister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnregister.Click
        Dim s As New Security
        If s.Register(txtkey.Text) Then
            MsgBox("Patho Lab Pro is registered. Thank you.", MsgBoxStyle.Information)
            Me.Close()
        Else
            MsgBox("The registration key is not valid", MsgBoxStyle.Information)
            txtkey.Focus()
        End If
    End Sub

    Private Sub btnclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnclose.Click
        Me.Close()
    End Sub

    Private Sub Register_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim s As New Security
        If e.CloseReason = CloseReason.UserClosing AndAlso Not s.IsRegistered Then End
    End Sub
End Class
