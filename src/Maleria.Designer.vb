<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Maleria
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Maleria))
        Me.testdate = New System.Windows.Forms.DateTimePicker()
        Me.lbldoc = New System.Windows.Forms.Label()
        Me.lblgender = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.txtresult = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.btnsaveprint = New System.Windows.Forms.Button()
        Me.btntransfer = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.paneltransfer = New System.Windows.Forms.Panel()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btndone = New System.Windows.Forms.Button()
        Me.listdoctors = New System.Windows.Forms.ListBox()
        Me.listpatient = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.testdatetr = New System.Windows.Forms.DateTimePicker()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lbltestidtr = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtlabno = New System.Windows.Forms.TextBox()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lbltestid = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.paneltransfer.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'testdate
        '
        Me.testdate.CustomFormat = "dd-MMM-yyyy"
        Me.testdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.testdate.Location = New System.Drawing.Point(56, 85)
        Me.testdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.testdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.testdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.testdate.Name = "testdate"
        Me.testdate.Size = New System.Drawing.Size(130, 22)
        Me.testdate.TabIndex = 6
        '
        'lbldoc
        '
        Me.lbldoc.AutoSize = True
        Me.lbldoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldoc.Location = New System.Drawing.Point(99, 124)
        Me.lbldoc.Name = "lbldoc"
        Me.lbldoc.Size = New System.Drawing.Size(0, 17)
        Me.lbldoc.TabIndex = 179
        '
        'lblgender
        '
        Me.lblgender.AutoSize = True
        Me.lblgender.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgender.Location = New System.Drawing.Point(412, 48)
        Me.lblgender.Name = "lblgender"
        Me.lblgender.Size = New System.Drawing.Size(0, 17)
        Me.lblgender.TabIndex = 178
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.Location = New System.Drawing.Point(111, 48)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 177
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(339, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 175
        Me.Label4.Text = "Gender"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 17)
        Me.Label3.TabIndex = 174
        Me.Label3.Text = "Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 17)
        Me.Label2.TabIndex = 173
        Me.Label2.Text = "Patient Name"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 124)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 17)
        Me.Label44.TabIndex = 176
        Me.Label44.Text = "Ref. Doctor"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(494, 45)
        Me.TableLayoutPanel1.TabIndex = 172
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Calibri", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Maleria Antigen"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtresult)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Location = New System.Drawing.Point(12, 155)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(468, 104)
        Me.Panel2.TabIndex = 0
        '
        'txtresult
        '
        Me.txtresult.Location = New System.Drawing.Point(23, 32)
        Me.txtresult.MaxLength = 50
        Me.txtresult.Multiline = True
        Me.txtresult.Name = "txtresult"
        Me.txtresult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtresult.Size = New System.Drawing.Size(311, 55)
        Me.txtresult.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(20, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(48, 17)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "Result"
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(229, 285)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 183
        Me.lblaction.Visible = False
        '
        'btnsaveprint
        '
        Me.btnsaveprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveprint.Location = New System.Drawing.Point(250, 265)
        Me.btnsaveprint.Name = "btnsaveprint"
        Me.btnsaveprint.Size = New System.Drawing.Size(127, 35)
        Me.btnsaveprint.TabIndex = 2
        Me.btnsaveprint.Text = "Save && Print"
        Me.btnsaveprint.UseVisualStyleBackColor = True
        '
        'btntransfer
        '
        Me.btntransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransfer.Image = My.Resources.Resources.icon_transfer_16
        Me.btntransfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransfer.Location = New System.Drawing.Point(383, 265)
        Me.btntransfer.Name = "btntransfer"
        Me.btntransfer.Size = New System.Drawing.Size(96, 35)
        Me.btntransfer.TabIndex = 5
        Me.btntransfer.Text = "Transfer"
        Me.btntransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntransfer.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.Location = New System.Drawing.Point(93, 265)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(76, 35)
        Me.btnclose.TabIndex = 4
        Me.btnclose.Text = "Close"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(11, 265)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(76, 35)
        Me.btnsave.TabIndex = 3
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'paneltransfer
        '
        Me.paneltransfer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.paneltransfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paneltransfer.Controls.Add(Me.btncancel)
        Me.paneltransfer.Controls.Add(Me.btndone)
        Me.paneltransfer.Controls.Add(Me.listdoctors)
        Me.paneltransfer.Controls.Add(Me.listpatient)
        Me.paneltransfer.Controls.Add(Me.TableLayoutPanel3)
        Me.paneltransfer.Controls.Add(Me.testdatetr)
        Me.paneltransfer.Controls.Add(Me.Label48)
        Me.paneltransfer.Controls.Add(Me.lbltestidtr)
        Me.paneltransfer.Controls.Add(Me.Label46)
        Me.paneltransfer.Location = New System.Drawing.Point(67, 18)
        Me.paneltransfer.Name = "paneltransfer"
        Me.paneltransfer.Size = New System.Drawing.Size(362, 277)
        Me.paneltransfer.TabIndex = 184
        Me.paneltransfer.Visible = False
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(188, 229)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 35)
        Me.btncancel.TabIndex = 11
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btndone
        '
        Me.btndone.Location = New System.Drawing.Point(107, 229)
        Me.btndone.Name = "btndone"
        Me.btndone.Size = New System.Drawing.Size(75, 35)
        Me.btndone.TabIndex = 10
        Me.btndone.Text = "Done"
        Me.btndone.UseVisualStyleBackColor = True
        '
        'listdoctors
        '
        Me.listdoctors.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listdoctors.FormattingEnabled = True
        Me.listdoctors.ItemHeight = 16
        Me.listdoctors.Location = New System.Drawing.Point(20, 155)
        Me.listdoctors.Name = "listdoctors"
        Me.listdoctors.Size = New System.Drawing.Size(321, 68)
        Me.listdoctors.TabIndex = 9
        '
        'listpatient
        '
        Me.listpatient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listpatient.FormattingEnabled = True
        Me.listpatient.ItemHeight = 16
        Me.listpatient.Location = New System.Drawing.Point(20, 81)
        Me.listpatient.Name = "listpatient"
        Me.listpatient.Size = New System.Drawing.Size(321, 68)
        Me.listpatient.TabIndex = 8
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Label50, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(360, 45)
        Me.TableLayoutPanel3.TabIndex = 45
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label50.Font = New System.Drawing.Font("Calibri", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(6, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(348, 39)
        Me.Label50.TabIndex = 1
        Me.Label50.Text = "Transfer Report"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'testdatetr
        '
        Me.testdatetr.CustomFormat = "dd-MMM-yyyy"
        Me.testdatetr.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.testdatetr.Location = New System.Drawing.Point(211, 50)
        Me.testdatetr.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.testdatetr.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.testdatetr.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.testdatetr.Name = "testdatetr"
        Me.testdatetr.Size = New System.Drawing.Size(130, 22)
        Me.testdatetr.TabIndex = 7
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(167, 53)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(38, 17)
        Me.Label48.TabIndex = 43
        Me.Label48.Text = "Date"
        '
        'lbltestidtr
        '
        Me.lbltestidtr.AutoSize = True
        Me.lbltestidtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestidtr.Location = New System.Drawing.Point(74, 53)
        Me.lbltestidtr.Name = "lbltestidtr"
        Me.lbltestidtr.Size = New System.Drawing.Size(0, 17)
        Me.lbltestidtr.TabIndex = 42
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(17, 53)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 17)
        Me.Label46.TabIndex = 41
        Me.Label46.Text = "Test Id"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(339, 104)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(54, 17)
        Me.Label54.TabIndex = 228
        Me.Label54.Text = "Lab No"
        '
        'txtlabno
        '
        Me.txtlabno.Location = New System.Drawing.Point(415, 101)
        Me.txtlabno.MaxLength = 10
        Me.txtlabno.Name = "txtlabno"
        Me.txtlabno.Size = New System.Drawing.Size(64, 22)
        Me.txtlabno.TabIndex = 227
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(415, 127)
        Me.txtrate.MaxLength = 10
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(64, 22)
        Me.txtrate.TabIndex = 226
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(339, 130)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 17)
        Me.Label53.TabIndex = 225
        Me.Label53.Text = "Test Rate"
        '
        'lbltestid
        '
        Me.lbltestid.AutoSize = True
        Me.lbltestid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestid.Location = New System.Drawing.Point(412, 79)
        Me.lbltestid.Name = "lbltestid"
        Me.lbltestid.Size = New System.Drawing.Size(0, 17)
        Me.lbltestid.TabIndex = 224
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(339, 79)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 17)
        Me.Label47.TabIndex = 223
        Me.Label47.Text = "Test Id"
        '
        'Maleria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(494, 307)
        Me.Controls.Add(Me.paneltransfer)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.txtlabno)
        Me.Controls.Add(Me.txtrate)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lbltestid)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.btntransfer)
        Me.Controls.Add(Me.btnsaveprint)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.testdate)
        Me.Controls.Add(Me.lbldoc)
        Me.Controls.Add(Me.lblgender)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Maleria"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Maleria Antigen"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.paneltransfer.ResumeLayout(False)
        Me.paneltransfer.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents testdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldoc As System.Windows.Forms.Label
    Friend WithEvents lblgender As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtresult As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblaction As System.Windows.Forms.Label
    Friend WithEvents btntransfer As System.Windows.Forms.Button
    Friend WithEvents btnsaveprint As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents paneltransfer As System.Windows.Forms.Panel
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btndone As System.Windows.Forms.Button
    Friend WithEvents listdoctors As System.Windows.Forms.ListBox
    Friend WithEvents listpatient As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents testdatetr As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents lbltestidtr As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtlabno As System.Windows.Forms.TextBox
    Friend WithEvents txtrate As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents lbltestid As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
End Class
