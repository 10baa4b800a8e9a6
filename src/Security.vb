Imports System.Data.OleDb
Imports System.Security.Cryptography

''' <summary>
''' The demo period and the registration. The demo begins at the first run, recorded in the
''' Security table. A registration key is the publisher's signature of this machine's name, so
''' only a key the publisher issued passes; it is checked against the publisher's public key.
''' </summary>
Public Class Security
    Private Const DemoDays As Integer = 30
    Private Const PublicKey As String = "<RSAKeyValue><Modulus>xPk0UnyX0hi8irn00P3UqG3kjXfgf1THgAiz0j7rrhRTlm0uHObwLjz0bplc3unSb+hAaCuVpybiIw80TkIGSwAechVeDzLhsKdNVCUhq6B8jTZJ1ZDKAB5zwhE+pI5Uo4h31wCF0vO9+UvqRDJCqmXgsCRP2rOIJflLRUjoLabzDwNUdpWueTNn8j143KIB/fJIP7xifN+DkCiTxr1lNcy3TU/l6hyuHm4167MJOH7JawfzMq6ZGnhOfomAZR6MZTb9FGzfvFRQThBtA3+aYMCREuuYjQSL2DV0OrxTrRKLdcAOusQ7eyX5BZAyN3Xm3d1GYhxqvp29ey9lTEWNVw==</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>"

    Function DemoExpired() As Boolean
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Select FirstRun from [Security]", con)
        Dim firstRun As Object
        Try
            con.Open()
            firstRun = cmd.ExecuteScalar
            If firstRun Is Nothing Then
                firstRun = Date.Now
                cmd = New OleDbCommand("Insert into [Security](FirstRun) values (@first)", con)
                cmd.Parameters.Add("@first", OleDbType.Date).Value = firstRun
                cmd.ExecuteNonQuery()
            End If
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
            Return True
        End Try
        Return Date.Now > CDate(firstRun).AddDays(DemoDays)
    End Function

    ReadOnly Property IsRegistered As Boolean
        Get
            Dim u As New Utilities
            Dim con As New OleDbConnection(u.DBStr)
            Dim cmd As New OleDbCommand("Select RegKey from [Security]", con)
            Dim key As String = String.Empty
            Try
                con.Open()
                key = Convert.ToString(cmd.ExecuteScalar)
                con.Close()
            Catch ex As Exception
                con.Close()
                MsgBox(ex.ToString)
            End Try
            Return IsValidKey(key)
        End Get
    End Property

    ''' <summary>Stores the key only when it passes the check.</summary>
    Function Register(ByVal key As String) As Boolean
        If Not IsValidKey(key) Then Return False
        DemoExpired()
        Dim u As New Utilities
        Dim con As New OleDbConnection(u.DBStr)
        Dim cmd As New OleDbCommand("Update [Security] SET RegKey=@key", con)
        cmd.Parameters.Add("@key", OleDbType.VarChar).Value = key
        Try
            con.Open()
            cmd.ExecuteNonQuery()
            con.Close()
        Catch ex As Exception
            con.Close()
            MsgBox(ex.ToString)
            Return False
        End Try
        Return True
    End Function

    Private Function IsValidKey(ByVal key As String) As Boolean
        Try
            Using rsa As New RSACryptoServiceProvider
                rsa.FromXmlString(PublicKey)
                Return rsa.VerifyData(Text.Encoding.UTF8.GetBytes(Environment.MachineName.ToUpperInvariant), "SHA256", Convert.FromBase64String(key.Trim))
            End Using
        Catch ex As Exception
            ' Text that is no signature at all, or not one of the right length.
            Return False
        End Try
    End Function
End Class
