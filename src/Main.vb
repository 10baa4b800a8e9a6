' Designer-side half of the main window form: it declares the form's labels, buttons, patient list
' box and logo picture box, plus one OLE DB connection, command and data reader held at form
' level. The constructor builds the controls through InitializeComponent, and Dispose releases the
' designer's component container before the base form's cleanup.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other form code attach handlers to these controls with Handles clauses.
    ''' </summary>
    Friend WithEvents lblbackup As System.Windows.Forms.Label
    Friend WithEvents lblanalyser As System.Windows.Forms.Label
    Friend WithEvents test27 As System.Windows.Forms.Label
    Friend WithEvents test26 As System.Windows.Forms.Label
    Friend WithEvents test25 As System.Windows.Forms.Label
    Friend WithEvents test30 As System.Windows.Forms.Label
    Friend WithEvents test29 As System.Windows.Forms.Label
    Friend WithEvents test28 As System.Windows.Forms.Label
    Friend WithEvents lblhalfpage As System.Windows.Forms.Label
    Friend WithEvents lblfullpage As System.Windows.Forms.Label
    Friend WithEvents lbltestrates As System.Windows.Forms.Label
    Friend WithEvents btnprintbill As System.Windows.Forms.Button
    Friend WithEvents lbltestparameters As System.Windows.Forms.Label
    Friend WithEvents btnothertest As System.Windows.Forms.Button
    Friend WithEvents btncustom As System.Windows.Forms.Button
    Friend WithEvents listpatient As System.Windows.Forms.ListBox
    Friend WithEvents piclogo As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' These three are shared by all of the form's code; Dispose below releases only components,
    ''' not them.
    ''' </summary>
    Dim con As OleDbConnection
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when called from a finalizer, and then the managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form's cleanup runs even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
