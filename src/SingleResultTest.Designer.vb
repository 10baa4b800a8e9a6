<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SingleResultTest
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

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SingleResultTest))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblgender = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.testdate = New System.Windows.Forms.DateTimePicker()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.lbltestid = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtlabno = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.lbldoc = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtresult = New System.Windows.Forms.TextBox()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnsaveprint = New System.Windows.Forms.Button()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Calibri", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Size = New System.Drawing.Size(494, 45)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Labels and fields
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Text = "Patient Name"
        Me.lblname.AutoSize = True
        Me.lblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.Location = New System.Drawing.Point(111, 48)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(339, 48)
        Me.Label4.Text = "Gender"
        Me.lblgender.AutoSize = True
        Me.lblgender.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgender.Location = New System.Drawing.Point(412, 48)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Text = "Date"
        Me.testdate.CustomFormat = "dd-MMM-yyyy"
        Me.testdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.testdate.Location = New System.Drawing.Point(56, 85)
        Me.testdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.testdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.testdate.Size = New System.Drawing.Size(130, 22)
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(339, 79)
        Me.Label47.Text = "Test Id"
        Me.lbltestid.AutoSize = True
        Me.lbltestid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestid.Location = New System.Drawing.Point(412, 79)
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(339, 104)
        Me.Label54.Text = "Lab No"
        Me.txtlabno.Location = New System.Drawing.Point(415, 101)
        Me.txtlabno.MaxLength = 10
        Me.txtlabno.Size = New System.Drawing.Size(64, 22)
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 124)
        Me.Label44.Text = "Ref. Doctor"
        Me.lbldoc.AutoSize = True
        Me.lbldoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldoc.Location = New System.Drawing.Point(99, 124)
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(339, 130)
        Me.Label53.Text = "Test Rate"
        Me.txtrate.Location = New System.Drawing.Point(415, 127)
        Me.txtrate.MaxLength = 10
        Me.txtrate.Size = New System.Drawing.Size(64, 22)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(12, 160)
        Me.Label25.Text = "Result"
        Me.txtresult.Location = New System.Drawing.Point(12, 180)
        Me.txtresult.Multiline = True
        Me.txtresult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtresult.Size = New System.Drawing.Size(468, 75)
        '
        'Buttons
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.Location = New System.Drawing.Point(11, 265)
        Me.btnsave.Size = New System.Drawing.Size(76, 35)
        Me.btnsave.Text = "Save"
        Me.btnsave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.Location = New System.Drawing.Point(93, 265)
        Me.btnclose.Size = New System.Drawing.Size(76, 35)
        Me.btnclose.Text = "Close"
        Me.btnclose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnsaveprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprint.Location = New System.Drawing.Point(250, 265)
        Me.btnsaveprint.Size = New System.Drawing.Size(127, 35)
        Me.btnsaveprint.Text = "Save && Print"
        Me.lblaction.Visible = False
        '
        'SingleResultTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 307)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label2, Me.lblname, Me.Label4, Me.lblgender, Me.Label3, Me.testdate, Me.Label47, Me.lbltestid, Me.Label54, Me.txtlabno, Me.Label44, Me.lbldoc, Me.Label53, Me.txtrate, Me.Label25, Me.txtresult, Me.btnsave, Me.btnclose, Me.btnsaveprint, Me.lblaction, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblgender As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents testdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents lbltestid As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtlabno As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lbldoc As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtresult As System.Windows.Forms.TextBox
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btnsaveprint As System.Windows.Forms.Button
    Friend WithEvents lblaction As System.Windows.Forms.Label
End Class
