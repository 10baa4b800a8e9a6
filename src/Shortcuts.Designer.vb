<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Shortcuts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtshortcut = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtmeaning = New System.Windows.Forms.TextBox()
        Me.btnadd = New System.Windows.Forms.Button()
        Me.listshortcuts = New System.Windows.Forms.ListBox()
        Me.btnremove = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Shortcut"
        '
        'txtshortcut
        '
        Me.txtshortcut.Location = New System.Drawing.Point(120, 15)
        Me.txtshortcut.Name = "txtshortcut"
        Me.txtshortcut.Size = New System.Drawing.Size(280, 22)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Meaning"
        '
        'txtmeaning
        '
        Me.txtmeaning.Location = New System.Drawing.Point(120, 47)
        Me.txtmeaning.Name = "txtmeaning"
        Me.txtmeaning.Size = New System.Drawing.Size(280, 22)
        '
        'btnadd
        '
        Me.btnadd.Location = New System.Drawing.Point(120, 77)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(90, 35)
        Me.btnadd.Text = "Add"
        Me.btnadd.Image = My.Resources.Resources.Add_icon_16
        Me.btnadd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'listshortcuts
        '
        Me.listshortcuts.Location = New System.Drawing.Point(12, 120)
        Me.listshortcuts.Name = "listshortcuts"
        Me.listshortcuts.Size = New System.Drawing.Size(390, 180)
        '
        'btnremove
        '
        Me.btnremove.Location = New System.Drawing.Point(220, 310)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(90, 35)
        Me.btnremove.Text = "Remove"
        Me.btnremove.Image = My.Resources.Resources.Remove_icon_16
        Me.btnremove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnclose
        '
        Me.btnclose.Location = New System.Drawing.Point(316, 310)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(86, 35)
        Me.btnclose.Text = "Close"
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'Shortcuts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 360)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.txtshortcut, Me.Label2, Me.txtmeaning, Me.btnadd, Me.listshortcuts, Me.btnremove, Me.btnclose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Shortcuts"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Shortcuts"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtshortcut As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtmeaning As System.Windows.Forms.TextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents listshortcuts As System.Windows.Forms.ListBox
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
End Class
