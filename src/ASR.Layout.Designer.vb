Partial Class ASR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ASR))
        Me.testdate = New System.Windows.Forms.DateTimePicker()
        Me.lbldoc = New System.Windows.Forms.Label()
        Me.lblgender = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.t18 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.t36 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.t54 = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.t17 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.t35 = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.t53 = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.t16 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.t34 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.t52 = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.t15 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.t33 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.t51 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.t14 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.t32 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.t50 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.t13 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.t31 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.t49 = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.t12 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.t30 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.t48 = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.t11 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.t29 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.t47 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.t46 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.t28 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.t10 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.t45 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.t27 = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.t9 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.t44 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.t26 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.t8 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.t43 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.t25 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.t7 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.t42 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.t24 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.t6 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.t41 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.t23 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.t5 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.t40 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.t22 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.t4 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.t39 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.t21 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.t3 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.t38 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.t20 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.t2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.t37 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.t19 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.t1 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtculture = New System.Windows.Forms.TextBox()
        Me.txtorg = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtremark = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.btntransfer = New System.Windows.Forms.Button()
        Me.btnsaveprint = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.paneltransfer = New System.Windows.Forms.Panel()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btndone = New System.Windows.Forms.Button()
        Me.listdoctors = New System.Windows.Forms.ListBox()
        Me.listpatient = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.testdatetr = New System.Windows.Forms.DateTimePicker()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.lbltestidtr = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtlabno = New System.Windows.Forms.TextBox()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lbltestid = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.paneltransfer.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'testdate
        '
        Me.testdate.CustomFormat = "dd-MMM-yyyy"
        Me.testdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.testdate.Location = New System.Drawing.Point(56, 89)
        Me.testdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.testdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.testdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.testdate.Name = "testdate"
        Me.testdate.Size = New System.Drawing.Size(129, 22)
        Me.testdate.TabIndex = 64
        '
        'lbldoc
        '
        Me.lbldoc.AutoSize = True
        Me.lbldoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldoc.Location = New System.Drawing.Point(289, 89)
        Me.lbldoc.Name = "lbldoc"
        Me.lbldoc.Size = New System.Drawing.Size(0, 17)
        Me.lbldoc.TabIndex = 142
        '
        'lblgender
        '
        Me.lblgender.AutoSize = True
        Me.lblgender.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgender.Location = New System.Drawing.Point(489, 50)
        Me.lblgender.Name = "lblgender"
        Me.lblgender.Size = New System.Drawing.Size(0, 17)
        Me.lblgender.TabIndex = 141
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.Location = New System.Drawing.Point(111, 50)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 140
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(427, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "Gender"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 17)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 17)
        Me.Label1.TabIndex = 136
        Me.Label1.Text = "Patient Name"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(203, 89)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 17)
        Me.Label44.TabIndex = 139
        Me.Label44.Text = "Ref. Doctor"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(855, 46)
        Me.TableLayoutPanel4.TabIndex = 134
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(843, 40)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Antibiotic Sensitivity Test"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 245.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 221.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 104.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label62, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.t18, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label63, 2, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.t36, 3, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label64, 4, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.t54, 5, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.Label59, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.t17, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label60, 2, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.t35, 3, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label61, 4, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.t53, 5, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.Label56, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.t16, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label57, 2, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.t34, 3, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label58, 4, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.t52, 5, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.Label53, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.t15, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label54, 2, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.t33, 3, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label55, 4, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.t51, 5, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.Label50, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.t14, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label51, 2, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.t32, 3, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label52, 4, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.t50, 5, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.Label46, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.t13, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label48, 2, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.t31, 3, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label49, 4, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.t49, 5, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.Label42, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.t12, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label43, 2, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.t30, 3, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label45, 4, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.t48, 5, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.Label39, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.t11, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label40, 2, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.t29, 3, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label41, 4, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.t47, 5, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.Label38, 4, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.t46, 5, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label37, 2, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.t28, 3, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label36, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.t10, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label35, 4, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.t45, 5, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label34, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.t27, 3, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label33, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.t9, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label32, 4, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.t44, 5, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label31, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.t26, 3, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label29, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.t8, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label28, 4, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.t43, 5, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label27, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.t25, 3, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label26, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.t7, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label25, 4, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.t42, 5, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label24, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.t24, 3, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label23, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.t6, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label22, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.t41, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label21, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.t23, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label20, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.t5, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label19, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.t40, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label18, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.t22, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.t4, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.t39, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label15, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.t21, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label14, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.t3, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label13, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.t38, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label12, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.t20, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.t2, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.t37, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.t19, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.t1, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(7, 105)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 18
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(815, 475)
        Me.TableLayoutPanel1.TabIndex = 3
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label62.Location = New System.Drawing.Point(4, 443)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(215, 31)
        Me.Label62.TabIndex = 253
        Me.Label62.Text = "18. Cefoperazone + Tazobactam"
        '
        't18
        '
        Me.t18.Dock = System.Windows.Forms.DockStyle.Left
        Me.t18.Location = New System.Drawing.Point(250, 445)
        Me.t18.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t18.MaxLength = 2
        Me.t18.Name = "t18"
        Me.t18.Size = New System.Drawing.Size(31, 22)
        Me.t18.TabIndex = 20
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label63.Location = New System.Drawing.Point(294, 443)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(107, 31)
        Me.Label63.TabIndex = 251
        Me.Label63.Text = "36. Meropenem"
        '
        't36
        '
        Me.t36.Dock = System.Windows.Forms.DockStyle.Left
        Me.t36.Location = New System.Drawing.Point(512, 445)
        Me.t36.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t36.MaxLength = 2
        Me.t36.Name = "t36"
        Me.t36.Size = New System.Drawing.Size(31, 22)
        Me.t36.TabIndex = 38
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label64.Location = New System.Drawing.Point(553, 443)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(103, 31)
        Me.Label64.TabIndex = 249
        Me.Label64.Text = "54. Vanco Plus"
        '
        't54
        '
        Me.t54.Dock = System.Windows.Forms.DockStyle.Left
        Me.t54.Location = New System.Drawing.Point(775, 445)
        Me.t54.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t54.MaxLength = 2
        Me.t54.Name = "t54"
        Me.t54.Size = New System.Drawing.Size(31, 22)
        Me.t54.TabIndex = 56
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label59.Location = New System.Drawing.Point(4, 417)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(203, 25)
        Me.Label59.TabIndex = 247
        Me.Label59.Text = "17. Cefoperazone + Sulbactam"
        '
        't17
        '
        Me.t17.Dock = System.Windows.Forms.DockStyle.Left
        Me.t17.Location = New System.Drawing.Point(250, 419)
        Me.t17.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t17.MaxLength = 2
        Me.t17.Name = "t17"
        Me.t17.Size = New System.Drawing.Size(31, 22)
        Me.t17.TabIndex = 19
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label60.Location = New System.Drawing.Point(294, 417)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(92, 25)
        Me.Label60.TabIndex = 245
        Me.Label60.Text = "35. Imipenem"
        '
        't35
        '
        Me.t35.Dock = System.Windows.Forms.DockStyle.Left
        Me.t35.Location = New System.Drawing.Point(512, 419)
        Me.t35.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t35.MaxLength = 2
        Me.t35.Name = "t35"
        Me.t35.Size = New System.Drawing.Size(31, 22)
        Me.t35.TabIndex = 37
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label61.Location = New System.Drawing.Point(553, 417)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(87, 25)
        Me.Label61.TabIndex = 243
        Me.Label61.Text = "53. Zydotum"
        '
        't53
        '
        Me.t53.Dock = System.Windows.Forms.DockStyle.Left
        Me.t53.Location = New System.Drawing.Point(775, 419)
        Me.t53.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t53.MaxLength = 2
        Me.t53.Name = "t53"
        Me.t53.Size = New System.Drawing.Size(31, 22)
        Me.t53.TabIndex = 55
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label56.Location = New System.Drawing.Point(4, 391)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(121, 25)
        Me.Label56.TabIndex = 241
        Me.Label56.Text = "16. Cefoperazone"
        '
        't16
        '
        Me.t16.Dock = System.Windows.Forms.DockStyle.Left
        Me.t16.Location = New System.Drawing.Point(250, 393)
        Me.t16.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t16.MaxLength = 2
        Me.t16.Name = "t16"
        Me.t16.Size = New System.Drawing.Size(31, 22)
        Me.t16.TabIndex = 18
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label57.Location = New System.Drawing.Point(294, 391)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(109, 25)
        Me.Label57.TabIndex = 239
        Me.Label57.Text = "34. Sparfloxacin"
        '
        't34
        '
        Me.t34.Dock = System.Windows.Forms.DockStyle.Left
        Me.t34.Location = New System.Drawing.Point(512, 393)
        Me.t34.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t34.MaxLength = 2
        Me.t34.Name = "t34"
        Me.t34.Size = New System.Drawing.Size(31, 22)
        Me.t34.TabIndex = 36
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label58.Location = New System.Drawing.Point(553, 391)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(89, 25)
        Me.Label58.TabIndex = 237
        Me.Label58.Text = "52. Tobracef"
        '
        't52
        '
        Me.t52.Dock = System.Windows.Forms.DockStyle.Left
        Me.t52.Location = New System.Drawing.Point(775, 393)
        Me.t52.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t52.MaxLength = 2
        Me.t52.Name = "t52"
        Me.t52.Size = New System.Drawing.Size(31, 22)
        Me.t52.TabIndex = 54
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label53.Location = New System.Drawing.Point(4, 365)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(215, 25)
        Me.Label53.TabIndex = 235
        Me.Label53.Text = "15. Ceftazidime + Clavulanic acid"
        '
        't15
        '
        Me.t15.Dock = System.Windows.Forms.DockStyle.Left
        Me.t15.Location = New System.Drawing.Point(250, 367)
        Me.t15.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t15.MaxLength = 2
        Me.t15.Name = "t15"
        Me.t15.Size = New System.Drawing.Size(31, 22)
        Me.t15.TabIndex = 17
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label54.Location = New System.Drawing.Point(294, 365)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(107, 25)
        Me.Label54.TabIndex = 233
        Me.Label54.Text = "33. Prulifloxacin"
        '
        't33
        '
        Me.t33.Dock = System.Windows.Forms.DockStyle.Left
        Me.t33.Location = New System.Drawing.Point(512, 367)
        Me.t33.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t33.MaxLength = 2
        Me.t33.Name = "t33"
        Me.t33.Size = New System.Drawing.Size(31, 22)
        Me.t33.TabIndex = 35
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label55.Location = New System.Drawing.Point(553, 365)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(112, 25)
        Me.Label55.TabIndex = 231
        Me.Label55.Text = "51. Polymyxin -B"
        '
        't51
        '
        Me.t51.Dock = System.Windows.Forms.DockStyle.Left
        Me.t51.Location = New System.Drawing.Point(775, 367)
        Me.t51.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t51.MaxLength = 2
        Me.t51.Name = "t51"
        Me.t51.Size = New System.Drawing.Size(31, 22)
        Me.t51.TabIndex = 53
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label50.Location = New System.Drawing.Point(4, 339)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(105, 25)
        Me.Label50.TabIndex = 229
        Me.Label50.Text = "14. Ceftazidime"
        '
        't14
        '
        Me.t14.Dock = System.Windows.Forms.DockStyle.Left
        Me.t14.Location = New System.Drawing.Point(250, 341)
        Me.t14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t14.MaxLength = 2
        Me.t14.Name = "t14"
        Me.t14.Size = New System.Drawing.Size(31, 22)
        Me.t14.TabIndex = 16
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label51.Location = New System.Drawing.Point(294, 339)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(90, 25)
        Me.Label51.TabIndex = 227
        Me.Label51.Text = "32. Ofloxacin"
        '
        't32
        '
        Me.t32.Dock = System.Windows.Forms.DockStyle.Left
        Me.t32.Location = New System.Drawing.Point(512, 341)
        Me.t32.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t32.MaxLength = 2
        Me.t32.Name = "t32"
        Me.t32.Size = New System.Drawing.Size(31, 22)
        Me.t32.TabIndex = 34
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label52.Location = New System.Drawing.Point(553, 339)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(108, 25)
        Me.Label52.TabIndex = 225
        Me.Label52.Text = "50. Vancomycin"
        '
        't50
        '
        Me.t50.Dock = System.Windows.Forms.DockStyle.Left
        Me.t50.Location = New System.Drawing.Point(775, 341)
        Me.t50.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t50.MaxLength = 2
        Me.t50.Name = "t50"
        Me.t50.Size = New System.Drawing.Size(31, 22)
        Me.t50.TabIndex = 52
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label46.Location = New System.Drawing.Point(4, 313)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(103, 25)
        Me.Label46.TabIndex = 223
        Me.Label46.Text = "13. Ceftizoxime"
        '
        't13
        '
        Me.t13.Dock = System.Windows.Forms.DockStyle.Left
        Me.t13.Location = New System.Drawing.Point(250, 315)
        Me.t13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t13.MaxLength = 2
        Me.t13.Name = "t13"
        Me.t13.Size = New System.Drawing.Size(31, 22)
        Me.t13.TabIndex = 15
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label48.Location = New System.Drawing.Point(294, 313)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(102, 25)
        Me.Label48.TabIndex = 221
        Me.Label48.Text = "31. Norfloxacin"
        '
        't31
        '
        Me.t31.Dock = System.Windows.Forms.DockStyle.Left
        Me.t31.Location = New System.Drawing.Point(512, 315)
        Me.t31.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t31.MaxLength = 2
        Me.t31.Name = "t31"
        Me.t31.Size = New System.Drawing.Size(31, 22)
        Me.t31.TabIndex = 33
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label49.Location = New System.Drawing.Point(553, 313)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(202, 25)
        Me.Label49.TabIndex = 219
        Me.Label49.Text = "49. Ticarcillin + Clavulanic Acid"
        '
        't49
        '
        Me.t49.Dock = System.Windows.Forms.DockStyle.Left
        Me.t49.Location = New System.Drawing.Point(775, 315)
        Me.t49.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t49.MaxLength = 2
        Me.t49.Name = "t49"
        Me.t49.Size = New System.Drawing.Size(31, 22)
        Me.t49.TabIndex = 51
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label42.Location = New System.Drawing.Point(4, 287)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(185, 25)
        Me.Label42.TabIndex = 217
        Me.Label42.Text = "12. Cefepime + Tazobactam"
        '
        't12
        '
        Me.t12.Dock = System.Windows.Forms.DockStyle.Left
        Me.t12.Location = New System.Drawing.Point(250, 289)
        Me.t12.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t12.MaxLength = 2
        Me.t12.Name = "t12"
        Me.t12.Size = New System.Drawing.Size(31, 22)
        Me.t12.TabIndex = 14
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label43.Location = New System.Drawing.Point(294, 287)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(107, 25)
        Me.Label43.TabIndex = 215
        Me.Label43.Text = "30. Moxifloxacin"
        '
        't30
        '
        Me.t30.Dock = System.Windows.Forms.DockStyle.Left
        Me.t30.Location = New System.Drawing.Point(512, 289)
        Me.t30.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t30.MaxLength = 2
        Me.t30.Name = "t30"
        Me.t30.Size = New System.Drawing.Size(31, 22)
        Me.t30.TabIndex = 32
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label45.Location = New System.Drawing.Point(553, 287)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(105, 25)
        Me.Label45.TabIndex = 213
        Me.Label45.Text = "48. Teicoplanin"
        '
        't48
        '
        Me.t48.Dock = System.Windows.Forms.DockStyle.Left
        Me.t48.Location = New System.Drawing.Point(775, 289)
        Me.t48.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t48.MaxLength = 2
        Me.t48.Name = "t48"
        Me.t48.Size = New System.Drawing.Size(31, 22)
        Me.t48.TabIndex = 50
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label39.Location = New System.Drawing.Point(4, 261)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(91, 25)
        Me.Label39.TabIndex = 211
        Me.Label39.Text = "11. Cefepime"
        '
        't11
        '
        Me.t11.Dock = System.Windows.Forms.DockStyle.Left
        Me.t11.Location = New System.Drawing.Point(250, 263)
        Me.t11.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t11.MaxLength = 2
        Me.t11.Name = "t11"
        Me.t11.Size = New System.Drawing.Size(31, 22)
        Me.t11.TabIndex = 13
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label40.Location = New System.Drawing.Point(294, 261)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(110, 25)
        Me.Label40.TabIndex = 209
        Me.Label40.Text = "29. Levofloxacin"
        '
        't29
        '
        Me.t29.Dock = System.Windows.Forms.DockStyle.Left
        Me.t29.Location = New System.Drawing.Point(512, 263)
        Me.t29.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t29.MaxLength = 2
        Me.t29.Name = "t29"
        Me.t29.Size = New System.Drawing.Size(31, 22)
        Me.t29.TabIndex = 31
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label41.Location = New System.Drawing.Point(553, 261)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(106, 25)
        Me.Label41.TabIndex = 207
        Me.Label41.Text = "47. Lyncomycin"
        '
        't47
        '
        Me.t47.Dock = System.Windows.Forms.DockStyle.Left
        Me.t47.Location = New System.Drawing.Point(775, 263)
        Me.t47.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t47.MaxLength = 2
        Me.t47.Name = "t47"
        Me.t47.Size = New System.Drawing.Size(31, 22)
        Me.t47.TabIndex = 49
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label38.Location = New System.Drawing.Point(553, 235)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 25)
        Me.Label38.TabIndex = 205
        Me.Label38.Text = "46. Linozolid"
        '
        't46
        '
        Me.t46.Dock = System.Windows.Forms.DockStyle.Left
        Me.t46.Location = New System.Drawing.Point(775, 237)
        Me.t46.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t46.MaxLength = 2
        Me.t46.Name = "t46"
        Me.t46.Size = New System.Drawing.Size(31, 22)
        Me.t46.TabIndex = 48
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label37.Location = New System.Drawing.Point(294, 235)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(114, 25)
        Me.Label37.TabIndex = 203
        Me.Label37.Text = "28. Lomefloxacin"
        '
        't28
        '
        Me.t28.Dock = System.Windows.Forms.DockStyle.Left
        Me.t28.Location = New System.Drawing.Point(512, 237)
        Me.t28.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t28.MaxLength = 2
        Me.t28.Name = "t28"
        Me.t28.Size = New System.Drawing.Size(31, 22)
        Me.t28.TabIndex = 30
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label36.Location = New System.Drawing.Point(4, 235)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(84, 25)
        Me.Label36.TabIndex = 201
        Me.Label36.Text = "10. Cefaclor"
        '
        't10
        '
        Me.t10.Dock = System.Windows.Forms.DockStyle.Left
        Me.t10.Location = New System.Drawing.Point(250, 237)
        Me.t10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t10.MaxLength = 2
        Me.t10.Name = "t10"
        Me.t10.Size = New System.Drawing.Size(31, 22)
        Me.t10.TabIndex = 12
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label35.Location = New System.Drawing.Point(553, 209)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(111, 25)
        Me.Label35.TabIndex = 199
        Me.Label35.Text = "45. Penicillin - G"
        '
        't45
        '
        Me.t45.Dock = System.Windows.Forms.DockStyle.Left
        Me.t45.Location = New System.Drawing.Point(775, 211)
        Me.t45.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t45.MaxLength = 2
        Me.t45.Name = "t45"
        Me.t45.Size = New System.Drawing.Size(31, 22)
        Me.t45.TabIndex = 47
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label34.Location = New System.Drawing.Point(294, 209)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(105, 25)
        Me.Label34.TabIndex = 197
        Me.Label34.Text = "27. Gatifloxacin"
        '
        't27
        '
        Me.t27.Dock = System.Windows.Forms.DockStyle.Left
        Me.t27.Location = New System.Drawing.Point(512, 211)
        Me.t27.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t27.MaxLength = 2
        Me.t27.Name = "t27"
        Me.t27.Size = New System.Drawing.Size(31, 22)
        Me.t27.TabIndex = 29
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label33.Location = New System.Drawing.Point(4, 209)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(129, 25)
        Me.Label33.TabIndex = 195
        Me.Label33.Text = "9. Chloramphenicol"
        '
        't9
        '
        Me.t9.Dock = System.Windows.Forms.DockStyle.Left
        Me.t9.Location = New System.Drawing.Point(250, 211)
        Me.t9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t9.MaxLength = 2
        Me.t9.Name = "t9"
        Me.t9.Size = New System.Drawing.Size(31, 22)
        Me.t9.TabIndex = 11
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label32.Location = New System.Drawing.Point(553, 183)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(93, 25)
        Me.Label32.TabIndex = 193
        Me.Label32.Text = "44. Methicillin"
        '
        't44
        '
        Me.t44.Dock = System.Windows.Forms.DockStyle.Left
        Me.t44.Location = New System.Drawing.Point(775, 185)
        Me.t44.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t44.MaxLength = 2
        Me.t44.Name = "t44"
        Me.t44.Size = New System.Drawing.Size(31, 22)
        Me.t44.TabIndex = 46
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label31.Location = New System.Drawing.Point(294, 183)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(112, 25)
        Me.Label31.TabIndex = 191
        Me.Label31.Text = "26. Gemifloxacin"
        '
        't26
        '
        Me.t26.Dock = System.Windows.Forms.DockStyle.Left
        Me.t26.Location = New System.Drawing.Point(512, 185)
        Me.t26.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t26.MaxLength = 2
        Me.t26.Name = "t26"
        Me.t26.Size = New System.Drawing.Size(31, 22)
        Me.t26.TabIndex = 28
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label29.Location = New System.Drawing.Point(4, 183)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(90, 25)
        Me.Label29.TabIndex = 189
        Me.Label29.Text = "8. Doxycyclin"
        '
        't8
        '
        Me.t8.Dock = System.Windows.Forms.DockStyle.Left
        Me.t8.Location = New System.Drawing.Point(250, 185)
        Me.t8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t8.MaxLength = 2
        Me.t8.Name = "t8"
        Me.t8.Size = New System.Drawing.Size(31, 22)
        Me.t8.TabIndex = 10
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label28.Location = New System.Drawing.Point(553, 157)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 25)
        Me.Label28.TabIndex = 187
        Me.Label28.Text = "43. Clindamycin"
        '
        't43
        '
        Me.t43.Dock = System.Windows.Forms.DockStyle.Left
        Me.t43.Location = New System.Drawing.Point(775, 159)
        Me.t43.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t43.MaxLength = 2
        Me.t43.Name = "t43"
        Me.t43.Size = New System.Drawing.Size(31, 22)
        Me.t43.TabIndex = 45
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Location = New System.Drawing.Point(294, 157)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(84, 25)
        Me.Label27.TabIndex = 185
        Me.Label27.Text = "25. Cefixime"
        '
        't25
        '
        Me.t25.Dock = System.Windows.Forms.DockStyle.Left
        Me.t25.Location = New System.Drawing.Point(512, 159)
        Me.t25.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t25.MaxLength = 2
        Me.t25.Name = "t25"
        Me.t25.Size = New System.Drawing.Size(31, 22)
        Me.t25.TabIndex = 27
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label26.Location = New System.Drawing.Point(4, 157)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(122, 25)
        Me.Label26.TabIndex = 183
        Me.Label26.Text = "7. Co-Trimoxazole"
        '
        't7
        '
        Me.t7.Dock = System.Windows.Forms.DockStyle.Left
        Me.t7.Location = New System.Drawing.Point(250, 159)
        Me.t7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t7.MaxLength = 2
        Me.t7.Name = "t7"
        Me.t7.Size = New System.Drawing.Size(31, 22)
        Me.t7.TabIndex = 9
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label25.Location = New System.Drawing.Point(553, 131)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(194, 25)
        Me.Label25.TabIndex = 181
        Me.Label25.Text = "42. Piperacillin + Tazobactum"
        '
        't42
        '
        Me.t42.Dock = System.Windows.Forms.DockStyle.Left
        Me.t42.Location = New System.Drawing.Point(775, 133)
        Me.t42.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t42.MaxLength = 2
        Me.t42.Name = "t42"
        Me.t42.Size = New System.Drawing.Size(31, 22)
        Me.t42.TabIndex = 44
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label24.Location = New System.Drawing.Point(294, 131)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 25)
        Me.Label24.TabIndex = 179
        Me.Label24.Text = "24. Cefuroxime"
        '
        't24
        '
        Me.t24.Dock = System.Windows.Forms.DockStyle.Left
        Me.t24.Location = New System.Drawing.Point(512, 133)
        Me.t24.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t24.MaxLength = 2
        Me.t24.Name = "t24"
        Me.t24.Size = New System.Drawing.Size(31, 22)
        Me.t24.TabIndex = 26
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label23.Location = New System.Drawing.Point(4, 131)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(85, 25)
        Me.Label23.TabIndex = 177
        Me.Label23.Text = "6. Cloxacillin"
        '
        't6
        '
        Me.t6.Dock = System.Windows.Forms.DockStyle.Left
        Me.t6.Location = New System.Drawing.Point(250, 133)
        Me.t6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t6.MaxLength = 2
        Me.t6.Name = "t6"
        Me.t6.Size = New System.Drawing.Size(31, 22)
        Me.t6.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label22.Location = New System.Drawing.Point(553, 105)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 25)
        Me.Label22.TabIndex = 175
        Me.Label22.Text = "41. Piperacillin"
        '
        't41
        '
        Me.t41.Dock = System.Windows.Forms.DockStyle.Left
        Me.t41.Location = New System.Drawing.Point(775, 107)
        Me.t41.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t41.MaxLength = 2
        Me.t41.Name = "t41"
        Me.t41.Size = New System.Drawing.Size(31, 22)
        Me.t41.TabIndex = 43
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label21.Location = New System.Drawing.Point(294, 105)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(183, 25)
        Me.Label21.TabIndex = 173
        Me.Label21.Text = "23. Cefotaxime + Sulbactam"
        '
        't23
        '
        Me.t23.Dock = System.Windows.Forms.DockStyle.Left
        Me.t23.Location = New System.Drawing.Point(512, 107)
        Me.t23.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t23.MaxLength = 2
        Me.t23.Name = "t23"
        Me.t23.Size = New System.Drawing.Size(31, 22)
        Me.t23.TabIndex = 25
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Location = New System.Drawing.Point(4, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(104, 25)
        Me.Label20.TabIndex = 171
        Me.Label20.Text = "5. Azithromycin"
        '
        't5
        '
        Me.t5.Dock = System.Windows.Forms.DockStyle.Left
        Me.t5.Location = New System.Drawing.Point(250, 107)
        Me.t5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t5.MaxLength = 2
        Me.t5.Name = "t5"
        Me.t5.Size = New System.Drawing.Size(31, 22)
        Me.t5.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Location = New System.Drawing.Point(553, 79)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(96, 25)
        Me.Label19.TabIndex = 169
        Me.Label19.Text = "40. Netilmycin"
        '
        't40
        '
        Me.t40.Dock = System.Windows.Forms.DockStyle.Left
        Me.t40.Location = New System.Drawing.Point(775, 81)
        Me.t40.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t40.MaxLength = 2
        Me.t40.Name = "t40"
        Me.t40.Size = New System.Drawing.Size(31, 22)
        Me.t40.TabIndex = 42
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Location = New System.Drawing.Point(294, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(101, 25)
        Me.Label18.TabIndex = 167
        Me.Label18.Text = "22. Cefotaxime"
        '
        't22
        '
        Me.t22.Dock = System.Windows.Forms.DockStyle.Left
        Me.t22.Location = New System.Drawing.Point(512, 81)
        Me.t22.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t22.MaxLength = 2
        Me.t22.Name = "t22"
        Me.t22.Size = New System.Drawing.Size(31, 22)
        Me.t22.TabIndex = 24
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Location = New System.Drawing.Point(4, 79)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(164, 25)
        Me.Label17.TabIndex = 165
        Me.Label17.Text = "4. Ampicillin + Sulbactam"
        '
        't4
        '
        Me.t4.Dock = System.Windows.Forms.DockStyle.Left
        Me.t4.Location = New System.Drawing.Point(250, 81)
        Me.t4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t4.MaxLength = 2
        Me.t4.Name = "t4"
        Me.t4.Size = New System.Drawing.Size(31, 22)
        Me.t4.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label16.Location = New System.Drawing.Point(553, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 25)
        Me.Label16.TabIndex = 163
        Me.Label16.Text = "39. Tobramycin"
        '
        't39
        '
        Me.t39.Dock = System.Windows.Forms.DockStyle.Left
        Me.t39.Location = New System.Drawing.Point(775, 55)
        Me.t39.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t39.MaxLength = 2
        Me.t39.Name = "t39"
        Me.t39.Size = New System.Drawing.Size(31, 22)
        Me.t39.TabIndex = 41
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Location = New System.Drawing.Point(294, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 25)
        Me.Label15.TabIndex = 161
        Me.Label15.Text = "21. Cefpodoxime"
        '
        't21
        '
        Me.t21.Dock = System.Windows.Forms.DockStyle.Left
        Me.t21.Location = New System.Drawing.Point(512, 55)
        Me.t21.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t21.MaxLength = 2
        Me.t21.Name = "t21"
        Me.t21.Size = New System.Drawing.Size(31, 22)
        Me.t21.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(4, 53)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(159, 25)
        Me.Label14.TabIndex = 159
        Me.Label14.Text = "3. Ampicillin + Cloxacillin"
        '
        't3
        '
        Me.t3.Dock = System.Windows.Forms.DockStyle.Left
        Me.t3.Location = New System.Drawing.Point(250, 55)
        Me.t3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t3.MaxLength = 2
        Me.t3.Name = "t3"
        Me.t3.Size = New System.Drawing.Size(31, 22)
        Me.t3.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label13.Location = New System.Drawing.Point(553, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 25)
        Me.Label13.TabIndex = 157
        Me.Label13.Text = "38. Gentamycin"
        '
        't38
        '
        Me.t38.Dock = System.Windows.Forms.DockStyle.Left
        Me.t38.Location = New System.Drawing.Point(775, 29)
        Me.t38.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t38.MaxLength = 2
        Me.t38.Name = "t38"
        Me.t38.Size = New System.Drawing.Size(31, 22)
        Me.t38.TabIndex = 40
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.Location = New System.Drawing.Point(294, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(185, 25)
        Me.Label12.TabIndex = 155
        Me.Label12.Text = "20. Ceftriaxone + Sulbactam"
        '
        't20
        '
        Me.t20.Dock = System.Windows.Forms.DockStyle.Left
        Me.t20.Location = New System.Drawing.Point(512, 29)
        Me.t20.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t20.MaxLength = 2
        Me.t20.Name = "t20"
        Me.t20.Size = New System.Drawing.Size(31, 22)
        Me.t20.TabIndex = 22
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Location = New System.Drawing.Point(4, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(98, 25)
        Me.Label11.TabIndex = 153
        Me.Label11.Text = "2. Amoxyclave"
        '
        't2
        '
        Me.t2.Dock = System.Windows.Forms.DockStyle.Left
        Me.t2.Location = New System.Drawing.Point(250, 29)
        Me.t2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t2.MaxLength = 2
        Me.t2.Name = "t2"
        Me.t2.Size = New System.Drawing.Size(31, 22)
        Me.t2.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label10.Location = New System.Drawing.Point(553, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(118, 25)
        Me.Label10.TabIndex = 151
        Me.Label10.Text = "37. Nitrofurantoin"
        '
        't37
        '
        Me.t37.Dock = System.Windows.Forms.DockStyle.Left
        Me.t37.Location = New System.Drawing.Point(775, 3)
        Me.t37.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t37.MaxLength = 2
        Me.t37.Name = "t37"
        Me.t37.Size = New System.Drawing.Size(31, 22)
        Me.t37.TabIndex = 39
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Location = New System.Drawing.Point(294, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 25)
        Me.Label9.TabIndex = 149
        Me.Label9.Text = "19. Ceftriaxone"
        '
        't19
        '
        Me.t19.Dock = System.Windows.Forms.DockStyle.Left
        Me.t19.Location = New System.Drawing.Point(512, 3)
        Me.t19.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t19.MaxLength = 2
        Me.t19.Name = "t19"
        Me.t19.Size = New System.Drawing.Size(31, 22)
        Me.t19.TabIndex = 21
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.Location = New System.Drawing.Point(4, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 25)
        Me.Label8.TabIndex = 147
        Me.Label8.Text = "1. Amikacin"
        '
        't1
        '
        Me.t1.Dock = System.Windows.Forms.DockStyle.Left
        Me.t1.Location = New System.Drawing.Point(250, 3)
        Me.t1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.t1.MaxLength = 2
        Me.t1.Name = "t1"
        Me.t1.Size = New System.Drawing.Size(31, 22)
        Me.t1.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(125, 20)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Investigations"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(173, 17)
        Me.Label2.TabIndex = 146
        Me.Label2.Text = "Culture && Sensitivity of"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(321, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(139, 17)
        Me.Label6.TabIndex = 147
        Me.Label6.Text = "Organism Isolated"
        '
        'txtculture
        '
        Me.txtculture.Location = New System.Drawing.Point(183, 42)
        Me.txtculture.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtculture.MaxLength = 20
        Me.txtculture.Name = "txtculture"
        Me.txtculture.Size = New System.Drawing.Size(128, 22)
        Me.txtculture.TabIndex = 1
        '
        'txtorg
        '
        Me.txtorg.Location = New System.Drawing.Point(467, 42)
        Me.txtorg.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtorg.MaxLength = 20
        Me.txtorg.Name = "txtorg"
        Me.txtorg.Size = New System.Drawing.Size(128, 22)
        Me.txtorg.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(4, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(243, 20)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "Antibiotic Sensitivity Report"
        '
        'txtremark
        '
        Me.txtremark.Location = New System.Drawing.Point(97, 584)
        Me.txtremark.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtremark.MaxLength = 100
        Me.txtremark.Multiline = True
        Me.txtremark.Name = "txtremark"
        Me.txtremark.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtremark.Size = New System.Drawing.Size(331, 47)
        Me.txtremark.TabIndex = 59
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.Location = New System.Drawing.Point(5, 587)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(86, 17)
        Me.Label67.TabIndex = 155
        Me.Label67.Text = "Tested By:"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label68)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.txtremark)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label67)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtculture)
        Me.Panel1.Controls.Add(Me.txtorg)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(12, 117)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(831, 635)
        Me.Panel1.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label68.Location = New System.Drawing.Point(253, 78)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(400, 17)
        Me.Label68.TabIndex = 156
        Me.Label68.Text = "(S: Sensitive, R: Resistant, IS: Intermediate Sensitive)"
        '
        'btntransfer
        '
        Me.btntransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransfer.Image = My.Resources.Resources.icon_transfer_16
        Me.btntransfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransfer.Location = New System.Drawing.Point(739, 758)
        Me.btntransfer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btntransfer.Name = "btntransfer"
        Me.btntransfer.Size = New System.Drawing.Size(96, 34)
        Me.btntransfer.TabIndex = 63
        Me.btntransfer.Text = "Transfer"
        Me.btntransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntransfer.UseVisualStyleBackColor = True
        '
        'btnsaveprint
        '
        Me.btnsaveprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveprint.Location = New System.Drawing.Point(605, 758)
        Me.btnsaveprint.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsaveprint.Name = "btnsaveprint"
        Me.btnsaveprint.Size = New System.Drawing.Size(127, 34)
        Me.btnsaveprint.TabIndex = 60
        Me.btnsaveprint.Text = "Save && Print"
        Me.btnsaveprint.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.Location = New System.Drawing.Point(93, 758)
        Me.btnclose.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(76, 34)
        Me.btnclose.TabIndex = 62
        Me.btnclose.Text = "Close"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(12, 758)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(76, 34)
        Me.btnsave.TabIndex = 61
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(239, 767)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 203
        Me.lblaction.Visible = False
        '
        'paneltransfer
        '
        Me.paneltransfer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.paneltransfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paneltransfer.Controls.Add(Me.btncancel)
        Me.paneltransfer.Controls.Add(Me.btndone)
        Me.paneltransfer.Controls.Add(Me.listdoctors)
        Me.paneltransfer.Controls.Add(Me.listpatient)
        Me.paneltransfer.Controls.Add(Me.TableLayoutPanel2)
        Me.paneltransfer.Controls.Add(Me.testdatetr)
        Me.paneltransfer.Controls.Add(Me.Label70)
        Me.paneltransfer.Controls.Add(Me.lbltestidtr)
        Me.paneltransfer.Controls.Add(Me.Label71)
        Me.paneltransfer.Location = New System.Drawing.Point(205, 206)
        Me.paneltransfer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.paneltransfer.Name = "paneltransfer"
        Me.paneltransfer.Size = New System.Drawing.Size(362, 276)
        Me.paneltransfer.TabIndex = 204
        Me.paneltransfer.Visible = False
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(188, 229)
        Me.btncancel.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 34)
        Me.btncancel.TabIndex = 11
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btndone
        '
        Me.btndone.Location = New System.Drawing.Point(107, 229)
        Me.btndone.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btndone.Name = "btndone"
        Me.btndone.Size = New System.Drawing.Size(75, 34)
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
        Me.listdoctors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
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
        Me.listpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listpatient.Name = "listpatient"
        Me.listpatient.Size = New System.Drawing.Size(321, 68)
        Me.listpatient.TabIndex = 8
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label69, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(360, 46)
        Me.TableLayoutPanel2.TabIndex = 45
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(348, 40)
        Me.Label69.TabIndex = 1
        Me.Label69.Text = "Transfer Report"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.testdatetr.Size = New System.Drawing.Size(129, 22)
        Me.testdatetr.TabIndex = 7
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(167, 53)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(38, 17)
        Me.Label70.TabIndex = 43
        Me.Label70.Text = "Date"
        '
        'lbltestidtr
        '
        Me.lbltestidtr.AutoSize = True
        Me.lbltestidtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestidtr.Location = New System.Drawing.Point(75, 53)
        Me.lbltestidtr.Name = "lbltestidtr"
        Me.lbltestidtr.Size = New System.Drawing.Size(0, 17)
        Me.lbltestidtr.TabIndex = 42
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(17, 53)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(51, 17)
        Me.Label71.TabIndex = 41
        Me.Label71.Text = "Test Id"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(561, 94)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(54, 17)
        Me.Label47.TabIndex = 222
        Me.Label47.Text = "Lab No"
        '
        'txtlabno
        '
        Me.txtlabno.Location = New System.Drawing.Point(621, 91)
        Me.txtlabno.MaxLength = 10
        Me.txtlabno.Name = "txtlabno"
        Me.txtlabno.Size = New System.Drawing.Size(64, 22)
        Me.txtlabno.TabIndex = 221
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(779, 91)
        Me.txtrate.MaxLength = 10
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(64, 22)
        Me.txtrate.TabIndex = 220
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(703, 94)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(70, 17)
        Me.Label72.TabIndex = 219
        Me.Label72.Text = "Test Rate"
        '
        'lbltestid
        '
        Me.lbltestid.AutoSize = True
        Me.lbltestid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestid.Location = New System.Drawing.Point(776, 50)
        Me.lbltestid.Name = "lbltestid"
        Me.lbltestid.Size = New System.Drawing.Size(0, 17)
        Me.lbltestid.TabIndex = 218
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(703, 50)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(51, 17)
        Me.Label73.TabIndex = 217
        Me.Label73.Text = "Test Id"
        '
        'ASR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(855, 796)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.txtlabno)
        Me.Controls.Add(Me.txtrate)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.lbltestid)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.paneltransfer)
        Me.Controls.Add(Me.btntransfer)
        Me.Controls.Add(Me.btnsaveprint)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.testdate)
        Me.Controls.Add(Me.lbldoc)
        Me.Controls.Add(Me.lblgender)
        Me.Controls.Add(Me.lblname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ASR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ASR"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.paneltransfer.ResumeLayout(False)
        Me.paneltransfer.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
