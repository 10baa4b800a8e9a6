Imports System.Data.OleDb

Partial Public Class ASR

    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader
    Dim da As OleDbDataAdapter

    Dim rpt As New ASR_RPT

    ''' <summary>
    ''' InitializeComponent must run first so the designer's controls exist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
