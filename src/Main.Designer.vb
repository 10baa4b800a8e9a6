Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.test27 = New System.Windows.Forms.Label()
        Me.test26 = New System.Windows.Forms.Label()
        Me.test25 = New System.Windows.Forms.Label()
        Me.test30 = New System.Windows.Forms.Label()
        Me.test29 = New System.Windows.Forms.Label()
        Me.test28 = New System.Windows.Forms.Label()
        Me.test21 = New System.Windows.Forms.Label()
        Me.test20 = New System.Windows.Forms.Label()
        Me.test19 = New System.Windows.Forms.Label()
        Me.test24 = New System.Windows.Forms.Label()
        Me.test23 = New System.Windows.Forms.Label()
        Me.test22 = New System.Windows.Forms.Label()
        Me.test18 = New System.Windows.Forms.Label()
        Me.test17 = New System.Windows.Forms.Label()
        Me.test16 = New System.Windows.Forms.Label()
        Me.test15 = New System.Windows.Forms.Label()
        Me.test14 = New System.Windows.Forms.Label()
        Me.test13 = New System.Windows.Forms.Label()
        Me.test12 = New System.Windows.Forms.Label()
        Me.test11 = New System.Windows.Forms.Label()
        Me.test10 = New System.Windows.Forms.Label()
        Me.test9 = New System.Windows.Forms.Label()
        Me.test8 = New System.Windows.Forms.Label()
        Me.test7 = New System.Windows.Forms.Label()
        Me.test6 = New System.Windows.Forms.Label()
        Me.test5 = New System.Windows.Forms.Label()
        Me.test4 = New System.Windows.Forms.Label()
        Me.test3 = New System.Windows.Forms.Label()
        Me.test2 = New System.Windows.Forms.Label()
        Me.test1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btncustom = New System.Windows.Forms.Button()
        Me.btnothertest = New System.Windows.Forms.Button()
        Me.btnprintbill = New System.Windows.Forms.Button()
        Me.lblhalfpage = New System.Windows.Forms.Label()
        Me.lblfullpage = New System.Windows.Forms.Label()
        Me.btnrefresh = New System.Windows.Forms.Button()
        Me.lblname = New System.Windows.Forms.Label()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.btnaddpatient = New System.Windows.Forms.Button()
        Me.btnremovepatient = New System.Windows.Forms.Button()
        Me.btneditpatient = New System.Windows.Forms.Button()
        Me.btnremovereport = New System.Windows.Forms.Button()
        Me.txtname = New System.Windows.Forms.TextBox()
        Me.btnprintreport = New System.Windows.Forms.Button()
        Me.listhistory = New System.Windows.Forms.ListBox()
        Me.listpatient = New System.Windows.Forms.ListBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.panelpatient = New System.Windows.Forms.Panel()
        Me.cbbloodgroup = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.rbfemale = New System.Windows.Forms.RadioButton()
        Me.rbmale = New System.Windows.Forms.RadioButton()
        Me.txtcontact = New System.Windows.Forms.TextBox()
        Me.txtaddress = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.piclogo = New System.Windows.Forms.PictureBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblprintconfigure = New System.Windows.Forms.Label()
        Me.lblreports = New System.Windows.Forms.Label()
        Me.lblshortcuts = New System.Windows.Forms.Label()
        Me.lbllab = New System.Windows.Forms.Label()
        Me.lbldoctors = New System.Windows.Forms.Label()
        Me.lblbackup = New System.Windows.Forms.Label()
        Me.lblanalyser = New System.Windows.Forms.Label()
        Me.lbltestrates = New System.Windows.Forms.Label()
        Me.lbltestparameters = New System.Windows.Forms.Label()
        Me.listdoctors = New System.Windows.Forms.ListBox()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panelpatient.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.piclogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 6
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 16.66667!))
        Me.TableLayoutPanel1.Controls.Add(Me.test27, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test26, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test25, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test30, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test29, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test28, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.test21, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test20, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test19, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test24, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test23, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test22, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.test18, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test17, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test16, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test15, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test14, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test13, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.test12, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test11, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test10, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test9, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test8, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test7, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.test6, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.test5, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.test4, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.test3, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.test2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.test1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 505)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1282, 350)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'test27
        '
        Me.test27.AutoSize = True
        Me.test27.BackColor = System.Drawing.Color.MintCream
        Me.test27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test27.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test27.Location = New System.Drawing.Point(432, 279)
        Me.test27.Name = "test27"
        Me.test27.Size = New System.Drawing.Size(204, 68)
        Me.test27.TabIndex = 29
        Me.test27.Text = "27. Dengue Test"
        Me.test27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test26
        '
        Me.test26.AutoSize = True
        Me.test26.BackColor = System.Drawing.Color.MintCream
        Me.test26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test26.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test26.Location = New System.Drawing.Point(219, 279)
        Me.test26.Name = "test26"
        Me.test26.Size = New System.Drawing.Size(204, 68)
        Me.test26.TabIndex = 28
        Me.test26.Text = "26. Blood Group"
        Me.test26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test25
        '
        Me.test25.AutoSize = True
        Me.test25.BackColor = System.Drawing.Color.MintCream
        Me.test25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test25.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test25.Location = New System.Drawing.Point(6, 279)
        Me.test25.Name = "test25"
        Me.test25.Size = New System.Drawing.Size(204, 68)
        Me.test25.TabIndex = 27
        Me.test25.Text = "25. Erythrocytes Sedimentation Rate (E. S. R.)"
        Me.test25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test30
        '
        Me.test30.AutoSize = True
        Me.test30.BackColor = System.Drawing.Color.RosyBrown
        Me.test30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test30.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test30.ForeColor = System.Drawing.Color.Azure
        Me.test30.Location = New System.Drawing.Point(1071, 279)
        Me.test30.Name = "test30"
        Me.test30.Size = New System.Drawing.Size(205, 68)
        Me.test30.TabIndex = 26
        Me.test30.Text = "30. Antibiotic Sensitivity Report"
        Me.test30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test29
        '
        Me.test29.AutoSize = True
        Me.test29.BackColor = System.Drawing.Color.RosyBrown
        Me.test29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test29.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test29.ForeColor = System.Drawing.Color.Azure
        Me.test29.Location = New System.Drawing.Point(858, 279)
        Me.test29.Name = "test29"
        Me.test29.Size = New System.Drawing.Size(204, 68)
        Me.test29.TabIndex = 25
        Me.test29.Text = "29. Thyroid Function Test"
        Me.test29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test28
        '
        Me.test28.AutoSize = True
        Me.test28.BackColor = System.Drawing.Color.MintCream
        Me.test28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test28.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test28.Location = New System.Drawing.Point(645, 279)
        Me.test28.Name = "test28"
        Me.test28.Size = New System.Drawing.Size(204, 68)
        Me.test28.TabIndex = 24
        Me.test28.Text = "28. 24 Hours Urine Protein"
        Me.test28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test21
        '
        Me.test21.AutoSize = True
        Me.test21.BackColor = System.Drawing.Color.RosyBrown
        Me.test21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test21.ForeColor = System.Drawing.Color.Azure
        Me.test21.Location = New System.Drawing.Point(432, 210)
        Me.test21.Name = "test21"
        Me.test21.Size = New System.Drawing.Size(204, 66)
        Me.test21.TabIndex = 23
        Me.test21.Text = "21. Biochemical Test"
        Me.test21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test20
        '
        Me.test20.AutoSize = True
        Me.test20.BackColor = System.Drawing.Color.RosyBrown
        Me.test20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test20.ForeColor = System.Drawing.Color.Azure
        Me.test20.Location = New System.Drawing.Point(219, 210)
        Me.test20.Name = "test20"
        Me.test20.Size = New System.Drawing.Size(204, 66)
        Me.test20.TabIndex = 22
        Me.test20.Text = "20. Examination of Fluid"
        Me.test20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test19
        '
        Me.test19.AutoSize = True
        Me.test19.BackColor = System.Drawing.Color.MintCream
        Me.test19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test19.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test19.Location = New System.Drawing.Point(6, 210)
        Me.test19.Name = "test19"
        Me.test19.Size = New System.Drawing.Size(204, 66)
        Me.test19.TabIndex = 21
        Me.test19.Text = "19. Glycosylated Haemoglobin (HbA1c)"
        Me.test19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test24
        '
        Me.test24.AutoSize = True
        Me.test24.BackColor = System.Drawing.Color.MintCream
        Me.test24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test24.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test24.Location = New System.Drawing.Point(1071, 210)
        Me.test24.Name = "test24"
        Me.test24.Size = New System.Drawing.Size(205, 66)
        Me.test24.TabIndex = 20
        Me.test24.Text = "24. Sickle Cells Test"
        Me.test24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test23
        '
        Me.test23.AutoSize = True
        Me.test23.BackColor = System.Drawing.Color.MintCream
        Me.test23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test23.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test23.Location = New System.Drawing.Point(858, 210)
        Me.test23.Name = "test23"
        Me.test23.Size = New System.Drawing.Size(204, 66)
        Me.test23.TabIndex = 19
        Me.test23.Text = "23. Haemoglobin Test"
        Me.test23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test22
        '
        Me.test22.AutoSize = True
        Me.test22.BackColor = System.Drawing.Color.RosyBrown
        Me.test22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test22.ForeColor = System.Drawing.Color.Azure
        Me.test22.Location = New System.Drawing.Point(645, 210)
        Me.test22.Name = "test22"
        Me.test22.Size = New System.Drawing.Size(204, 66)
        Me.test22.TabIndex = 18
        Me.test22.Text = "22. Complete Blood Count"
        Me.test22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test18
        '
        Me.test18.AutoSize = True
        Me.test18.BackColor = System.Drawing.Color.MintCream
        Me.test18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test18.Location = New System.Drawing.Point(1071, 141)
        Me.test18.Name = "test18"
        Me.test18.Size = New System.Drawing.Size(205, 66)
        Me.test18.TabIndex = 17
        Me.test18.Text = "18. Anti Streptolysin 'O' Titre (ASO Latex Agglutination Test)"
        Me.test18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test17
        '
        Me.test17.AutoSize = True
        Me.test17.BackColor = System.Drawing.Color.MintCream
        Me.test17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test17.Location = New System.Drawing.Point(858, 141)
        Me.test17.Name = "test17"
        Me.test17.Size = New System.Drawing.Size(204, 66)
        Me.test17.TabIndex = 16
        Me.test17.Text = "17. Tuberculin Skin Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Mantoux Test)"
        Me.test17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test16
        '
        Me.test16.AutoSize = True
        Me.test16.BackColor = System.Drawing.Color.MintCream
        Me.test16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test16.Location = New System.Drawing.Point(645, 141)
        Me.test16.Name = "test16"
        Me.test16.Size = New System.Drawing.Size(204, 66)
        Me.test16.TabIndex = 15
        Me.test16.Text = "16. HIV - 1 && HIV - 2 Test"
        Me.test16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test15
        '
        Me.test15.AutoSize = True
        Me.test15.BackColor = System.Drawing.Color.MintCream
        Me.test15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test15.Location = New System.Drawing.Point(432, 141)
        Me.test15.Name = "test15"
        Me.test15.Size = New System.Drawing.Size(204, 66)
        Me.test15.TabIndex = 14
        Me.test15.Text = "15. Examination of Urine for H. C. G. (Pregnancy)"
        Me.test15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test14
        '
        Me.test14.AutoSize = True
        Me.test14.BackColor = System.Drawing.Color.MintCream
        Me.test14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test14.Location = New System.Drawing.Point(219, 141)
        Me.test14.Name = "test14"
        Me.test14.Size = New System.Drawing.Size(204, 66)
        Me.test14.TabIndex = 13
        Me.test14.Text = "14. Venereal Disease Test" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(V. D. Test)"
        Me.test14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test13
        '
        Me.test13.AutoSize = True
        Me.test13.BackColor = System.Drawing.Color.MintCream
        Me.test13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test13.Location = New System.Drawing.Point(6, 141)
        Me.test13.Name = "test13"
        Me.test13.Size = New System.Drawing.Size(204, 66)
        Me.test13.TabIndex = 12
        Me.test13.Text = "13. R. A. Test (Rheumatoid Factor - Latex agglutination test)"
        Me.test13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test12
        '
        Me.test12.AutoSize = True
        Me.test12.BackColor = System.Drawing.Color.MintCream
        Me.test12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test12.Location = New System.Drawing.Point(1071, 72)
        Me.test12.Name = "test12"
        Me.test12.Size = New System.Drawing.Size(205, 66)
        Me.test12.TabIndex = 11
        Me.test12.Text = "12. Australia Antigen"
        Me.test12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test11
        '
        Me.test11.AutoSize = True
        Me.test11.BackColor = System.Drawing.Color.MintCream
        Me.test11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test11.Location = New System.Drawing.Point(858, 72)
        Me.test11.Name = "test11"
        Me.test11.Size = New System.Drawing.Size(204, 66)
        Me.test11.TabIndex = 10
        Me.test11.Text = "11. Maleria Antigen (Chromatographic Immunoassay)"
        Me.test11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test10
        '
        Me.test10.AutoSize = True
        Me.test10.BackColor = System.Drawing.Color.MintCream
        Me.test10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test10.Location = New System.Drawing.Point(645, 72)
        Me.test10.Name = "test10"
        Me.test10.Size = New System.Drawing.Size(204, 66)
        Me.test10.TabIndex = 9
        Me.test10.Text = "10. S. Electrolyte (Determination of Na+/K+/Cl in Serum)"
        Me.test10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test9
        '
        Me.test9.AutoSize = True
        Me.test9.BackColor = System.Drawing.Color.MintCream
        Me.test9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test9.Location = New System.Drawing.Point(432, 72)
        Me.test9.Name = "test9"
        Me.test9.Size = New System.Drawing.Size(204, 66)
        Me.test9.TabIndex = 8
        Me.test9.Text = "9. Prothrombin Time"
        Me.test9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test8
        '
        Me.test8.AutoSize = True
        Me.test8.BackColor = System.Drawing.Color.MintCream
        Me.test8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test8.Location = New System.Drawing.Point(219, 72)
        Me.test8.Name = "test8"
        Me.test8.Size = New System.Drawing.Size(204, 66)
        Me.test8.TabIndex = 7
        Me.test8.Text = "8. Examination of Faeces"
        Me.test8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test7
        '
        Me.test7.AutoSize = True
        Me.test7.BackColor = System.Drawing.Color.MintCream
        Me.test7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test7.Location = New System.Drawing.Point(6, 72)
        Me.test7.Name = "test7"
        Me.test7.Size = New System.Drawing.Size(204, 66)
        Me.test7.TabIndex = 6
        Me.test7.Text = "7. Glucose Test (EAM)"
        Me.test7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test6
        '
        Me.test6.AutoSize = True
        Me.test6.BackColor = System.Drawing.Color.RosyBrown
        Me.test6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test6.ForeColor = System.Drawing.Color.Azure
        Me.test6.Location = New System.Drawing.Point(1071, 3)
        Me.test6.Name = "test6"
        Me.test6.Size = New System.Drawing.Size(205, 66)
        Me.test6.TabIndex = 5
        Me.test6.Text = "6. Serum Lipid Profile"
        Me.test6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test5
        '
        Me.test5.AutoSize = True
        Me.test5.BackColor = System.Drawing.Color.RosyBrown
        Me.test5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test5.ForeColor = System.Drawing.Color.Azure
        Me.test5.Location = New System.Drawing.Point(858, 3)
        Me.test5.Name = "test5"
        Me.test5.Size = New System.Drawing.Size(204, 66)
        Me.test5.TabIndex = 4
        Me.test5.Text = "5. Examination of Semen"
        Me.test5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test4
        '
        Me.test4.AutoSize = True
        Me.test4.BackColor = System.Drawing.Color.RosyBrown
        Me.test4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test4.ForeColor = System.Drawing.Color.Azure
        Me.test4.Location = New System.Drawing.Point(645, 3)
        Me.test4.Name = "test4"
        Me.test4.Size = New System.Drawing.Size(204, 66)
        Me.test4.TabIndex = 3
        Me.test4.Text = "4. Examination of Cerebrospinal Fluid (C. S. F.)"
        Me.test4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test3
        '
        Me.test3.AutoSize = True
        Me.test3.BackColor = System.Drawing.Color.RosyBrown
        Me.test3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test3.ForeColor = System.Drawing.Color.Azure
        Me.test3.Location = New System.Drawing.Point(432, 3)
        Me.test3.Name = "test3"
        Me.test3.Size = New System.Drawing.Size(204, 66)
        Me.test3.TabIndex = 2
        Me.test3.Text = "3. Examination of Urine"
        Me.test3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test2
        '
        Me.test2.AutoSize = True
        Me.test2.BackColor = System.Drawing.Color.RosyBrown
        Me.test2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test2.ForeColor = System.Drawing.Color.Azure
        Me.test2.Location = New System.Drawing.Point(219, 3)
        Me.test2.Name = "test2"
        Me.test2.Size = New System.Drawing.Size(204, 66)
        Me.test2.TabIndex = 1
        Me.test2.Text = "2. Examination of Blood"
        Me.test2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'test1
        '
        Me.test1.AutoSize = True
        Me.test1.BackColor = System.Drawing.Color.RosyBrown
        Me.test1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.test1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.test1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.test1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.test1.ForeColor = System.Drawing.Color.Azure
        Me.test1.Location = New System.Drawing.Point(6, 3)
        Me.test1.Name = "test1"
        Me.test1.Size = New System.Drawing.Size(204, 66)
        Me.test1.TabIndex = 0
        Me.test1.Text = "1. Examination of Blood && Urine"
        Me.test1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackColor = System.Drawing.SystemColors.Menu
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Panel2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.9171!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 88.0829!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1282, 404)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.btncustom)
        Me.Panel2.Controls.Add(Me.btnothertest)
        Me.Panel2.Controls.Add(Me.btnprintbill)
        Me.Panel2.Controls.Add(Me.lblhalfpage)
        Me.Panel2.Controls.Add(Me.lblfullpage)
        Me.Panel2.Controls.Add(Me.btnrefresh)
        Me.Panel2.Controls.Add(Me.lblname)
        Me.Panel2.Controls.Add(Me.lblaction)
        Me.Panel2.Controls.Add(Me.btnaddpatient)
        Me.Panel2.Controls.Add(Me.btnremovepatient)
        Me.Panel2.Controls.Add(Me.btneditpatient)
        Me.Panel2.Controls.Add(Me.btnremovereport)
        Me.Panel2.Controls.Add(Me.txtname)
        Me.Panel2.Controls.Add(Me.btnprintreport)
        Me.Panel2.Controls.Add(Me.listhistory)
        Me.Panel2.Controls.Add(Me.listpatient)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.panelpatient)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 50)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1276, 352)
        Me.Panel2.TabIndex = 44
        '
        'btncustom
        '
        Me.btncustom.BackColor = System.Drawing.Color.RosyBrown
        Me.btncustom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncustom.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btncustom.ForeColor = System.Drawing.Color.Azure
        Me.btncustom.Location = New System.Drawing.Point(309, 312)
        Me.btncustom.Name = "btncustom"
        Me.btncustom.Size = New System.Drawing.Size(144, 28)
        Me.btncustom.TabIndex = 41
        Me.btncustom.Text = "Customize Test"
        Me.btncustom.UseVisualStyleBackColor = False
        '
        'btnothertest
        '
        Me.btnothertest.BackColor = System.Drawing.Color.RosyBrown
        Me.btnothertest.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnothertest.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnothertest.ForeColor = System.Drawing.Color.Azure
        Me.btnothertest.Location = New System.Drawing.Point(459, 312)
        Me.btnothertest.Name = "btnothertest"
        Me.btnothertest.Size = New System.Drawing.Size(104, 28)
        Me.btnothertest.TabIndex = 40
        Me.btnothertest.Text = "Other Test"
        Me.btnothertest.UseVisualStyleBackColor = False
        '
        'btnprintbill
        '
        Me.btnprintbill.Location = New System.Drawing.Point(659, 312)
        Me.btnprintbill.Name = "btnprintbill"
        Me.btnprintbill.Size = New System.Drawing.Size(90, 28)
        Me.btnprintbill.TabIndex = 16
        Me.btnprintbill.Text = "Print Bill"
        Me.btnprintbill.UseVisualStyleBackColor = True
        '
        'lblhalfpage
        '
        Me.lblhalfpage.AutoSize = True
        Me.lblhalfpage.BackColor = System.Drawing.Color.MintCream
        Me.lblhalfpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhalfpage.Location = New System.Drawing.Point(796, 277)
        Me.lblhalfpage.Name = "lblhalfpage"
        Me.lblhalfpage.Size = New System.Drawing.Size(212, 20)
        Me.lblhalfpage.TabIndex = 39
        Me.lblhalfpage.Text = "Half Page Report (A4/2)"
        '
        'lblfullpage
        '
        Me.lblfullpage.AutoSize = True
        Me.lblfullpage.BackColor = System.Drawing.Color.RosyBrown
        Me.lblfullpage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfullpage.ForeColor = System.Drawing.Color.Azure
        Me.lblfullpage.Location = New System.Drawing.Point(796, 249)
        Me.lblfullpage.Name = "lblfullpage"
        Me.lblfullpage.Size = New System.Drawing.Size(192, 20)
        Me.lblfullpage.TabIndex = 38
        Me.lblfullpage.Text = "Full Page Report (A4)"
        '
        'btnrefresh
        '
        Me.btnrefresh.Image = My.Resources.Resources.Refresh_icon___16
        Me.btnrefresh.Location = New System.Drawing.Point(755, 183)
        Me.btnrefresh.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnrefresh.Name = "btnrefresh"
        Me.btnrefresh.Size = New System.Drawing.Size(35, 34)
        Me.btnrefresh.TabIndex = 13
        Me.btnrefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnrefresh, "Refresh History")
        Me.btnrefresh.UseVisualStyleBackColor = True
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Location = New System.Drawing.Point(749, 101)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 35
        Me.lblname.Visible = False
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(699, 101)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 34
        Me.lblaction.Visible = False
        '
        'btnaddpatient
        '
        Me.btnaddpatient.Image = My.Resources.Resources.Add_icon_16
        Me.btnaddpatient.Location = New System.Drawing.Point(613, 50)
        Me.btnaddpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnaddpatient.Name = "btnaddpatient"
        Me.btnaddpatient.Size = New System.Drawing.Size(35, 34)
        Me.btnaddpatient.TabIndex = 9
        Me.btnaddpatient.Tag = ""
        Me.btnaddpatient.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnaddpatient, "Add New Patient")
        Me.btnaddpatient.UseVisualStyleBackColor = True
        '
        'btnremovepatient
        '
        Me.btnremovepatient.Image = My.Resources.Resources.Remove_icon_16
        Me.btnremovepatient.Location = New System.Drawing.Point(613, 132)
        Me.btnremovepatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnremovepatient.Name = "btnremovepatient"
        Me.btnremovepatient.Size = New System.Drawing.Size(35, 34)
        Me.btnremovepatient.TabIndex = 11
        Me.btnremovepatient.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnremovepatient, "Remove Patient")
        Me.btnremovepatient.UseVisualStyleBackColor = True
        '
        'btneditpatient
        '
        Me.btneditpatient.Image = My.Resources.Resources.Edit_icon__16
        Me.btneditpatient.Location = New System.Drawing.Point(613, 92)
        Me.btneditpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btneditpatient.Name = "btneditpatient"
        Me.btneditpatient.Size = New System.Drawing.Size(35, 34)
        Me.btneditpatient.TabIndex = 10
        Me.btneditpatient.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btneditpatient, "Edit Patient")
        Me.btneditpatient.UseVisualStyleBackColor = True
        '
        'btnremovereport
        '
        Me.btnremovereport.Image = My.Resources.Resources.Remove_icon_16
        Me.btnremovereport.Location = New System.Drawing.Point(755, 265)
        Me.btnremovereport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnremovereport.Name = "btnremovereport"
        Me.btnremovereport.Size = New System.Drawing.Size(35, 34)
        Me.btnremovereport.TabIndex = 15
        Me.btnremovereport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnremovereport, "Remove Report")
        Me.btnremovereport.UseVisualStyleBackColor = True
        '
        'txtname
        '
        Me.txtname.Location = New System.Drawing.Point(101, 50)
        Me.txtname.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtname.MaxLength = 30
        Me.txtname.Name = "txtname"
        Me.txtname.Size = New System.Drawing.Size(201, 22)
        Me.txtname.TabIndex = 0
        '
        'btnprintreport
        '
        Me.btnprintreport.Image = CType(resources.GetObject("btnprintreport.Image"), System.Drawing.Image)
        Me.btnprintreport.Location = New System.Drawing.Point(755, 224)
        Me.btnprintreport.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnprintreport.Name = "btnprintreport"
        Me.btnprintreport.Size = New System.Drawing.Size(35, 34)
        Me.btnprintreport.TabIndex = 14
        Me.btnprintreport.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnprintreport, "Print Report")
        Me.btnprintreport.UseVisualStyleBackColor = True
        '
        'listhistory
        '
        Me.listhistory.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.listhistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listhistory.FormattingEnabled = True
        Me.listhistory.HorizontalScrollbar = True
        Me.listhistory.ItemHeight = 16
        Me.listhistory.Location = New System.Drawing.Point(309, 175)
        Me.listhistory.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listhistory.Name = "listhistory"
        Me.listhistory.Size = New System.Drawing.Size(440, 132)
        Me.listhistory.TabIndex = 12
        '
        'listpatient
        '
        Me.listpatient.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.listpatient.FormattingEnabled = True
        Me.listpatient.ItemHeight = 16
        Me.listpatient.Location = New System.Drawing.Point(309, 50)
        Me.listpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listpatient.Name = "listpatient"
        Me.listpatient.Size = New System.Drawing.Size(299, 116)
        Me.listpatient.TabIndex = 8
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(7, 53)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 17)
        Me.Label28.TabIndex = 10
        Me.Label28.Text = "Name"
        '
        'panelpatient
        '
        Me.panelpatient.Controls.Add(Me.cbbloodgroup)
        Me.panelpatient.Controls.Add(Me.Label21)
        Me.panelpatient.Controls.Add(Me.btnsave)
        Me.panelpatient.Controls.Add(Me.rbfemale)
        Me.panelpatient.Controls.Add(Me.rbmale)
        Me.panelpatient.Controls.Add(Me.txtcontact)
        Me.panelpatient.Controls.Add(Me.txtaddress)
        Me.panelpatient.Controls.Add(Me.Label25)
        Me.panelpatient.Controls.Add(Me.Label26)
        Me.panelpatient.Controls.Add(Me.Label27)
        Me.panelpatient.Location = New System.Drawing.Point(5, 76)
        Me.panelpatient.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.panelpatient.Name = "panelpatient"
        Me.panelpatient.Size = New System.Drawing.Size(297, 206)
        Me.panelpatient.TabIndex = 1
        '
        'cbbloodgroup
        '
        Me.cbbloodgroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbbloodgroup.FormattingEnabled = True
        Me.cbbloodgroup.Items.AddRange(New Object() {"Not Available", "O +", "O -", "A +", "A -", "B +", "B -", "AB +", "AB -"})
        Me.cbbloodgroup.Location = New System.Drawing.Point(95, 121)
        Me.cbbloodgroup.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cbbloodgroup.Name = "cbbloodgroup"
        Me.cbbloodgroup.Size = New System.Drawing.Size(121, 24)
        Me.cbbloodgroup.TabIndex = 6
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(1, 121)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 17)
        Me.Label21.TabIndex = 17
        Me.Label21.Text = "Blood Group"
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(109, 156)
        Me.btnsave.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(75, 34)
        Me.btnsave.TabIndex = 7
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip.SetToolTip(Me.btnsave, "Save Patient Details")
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'rbfemale
        '
        Me.rbfemale.AutoSize = True
        Me.rbfemale.Location = New System.Drawing.Point(165, 14)
        Me.rbfemale.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbfemale.Name = "rbfemale"
        Me.rbfemale.Size = New System.Drawing.Size(75, 21)
        Me.rbfemale.TabIndex = 3
        Me.rbfemale.Text = "Female"
        Me.rbfemale.UseVisualStyleBackColor = True
        '
        'rbmale
        '
        Me.rbmale.AutoSize = True
        Me.rbmale.Checked = True
        Me.rbmale.Location = New System.Drawing.Point(100, 12)
        Me.rbmale.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.rbmale.Name = "rbmale"
        Me.rbmale.Size = New System.Drawing.Size(59, 21)
        Me.rbmale.TabIndex = 0
        Me.rbmale.TabStop = True
        Me.rbmale.Text = "Male"
        Me.rbmale.UseVisualStyleBackColor = True
        '
        'txtcontact
        '
        Me.txtcontact.Location = New System.Drawing.Point(95, 87)
        Me.txtcontact.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtcontact.MaxLength = 20
        Me.txtcontact.Name = "txtcontact"
        Me.txtcontact.Size = New System.Drawing.Size(191, 22)
        Me.txtcontact.TabIndex = 5
        '
        'txtaddress
        '
        Me.txtaddress.Location = New System.Drawing.Point(95, 39)
        Me.txtaddress.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtaddress.MaxLength = 100
        Me.txtaddress.Multiline = True
        Me.txtaddress.Name = "txtaddress"
        Me.txtaddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtaddress.Size = New System.Drawing.Size(191, 42)
        Me.txtaddress.TabIndex = 4
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(1, 90)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(78, 17)
        Me.Label25.TabIndex = 15
        Me.Label25.Text = "Contact No"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(1, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 17)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "Address"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(1, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 17)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Gender"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.piclogo, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1274, 46)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'piclogo
        '
        Me.piclogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.piclogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.piclogo.Image = My.Resources.Resources.Telladex_IT_Logo32
        Me.piclogo.Location = New System.Drawing.Point(1210, 6)
        Me.piclogo.Name = "piclogo"
        Me.piclogo.Size = New System.Drawing.Size(58, 34)
        Me.piclogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.piclogo.TabIndex = 11
        Me.piclogo.TabStop = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(1195, 40)
        Me.Label30.TabIndex = 50
        Me.Label30.Text = "Patient"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel2.ColumnCount = 9
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 170.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 217.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblprintconfigure, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblreports, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblshortcuts, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbllab, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbldoctors, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblbackup, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblanalyser, 5, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbltestrates, 7, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbltestparameters, 8, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 2)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1255, 37)
        Me.TableLayoutPanel2.TabIndex = 5
        '
        'lblprintconfigure
        '
        Me.lblprintconfigure.AutoSize = True
        Me.lblprintconfigure.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblprintconfigure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblprintconfigure.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblprintconfigure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblprintconfigure.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprintconfigure.Location = New System.Drawing.Point(345, 3)
        Me.lblprintconfigure.Name = "lblprintconfigure"
        Me.lblprintconfigure.Size = New System.Drawing.Size(174, 31)
        Me.lblprintconfigure.TabIndex = 17
        Me.lblprintconfigure.Text = "Print Configuration"
        Me.lblprintconfigure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblreports
        '
        Me.lblreports.AutoSize = True
        Me.lblreports.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblreports.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblreports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblreports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblreports.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblreports.Location = New System.Drawing.Point(528, 3)
        Me.lblreports.Name = "lblreports"
        Me.lblreports.Size = New System.Drawing.Size(104, 31)
        Me.lblreports.TabIndex = 16
        Me.lblreports.Text = "Reports"
        Me.lblreports.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblshortcuts
        '
        Me.lblshortcuts.AutoSize = True
        Me.lblshortcuts.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblshortcuts.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblshortcuts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblshortcuts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblshortcuts.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblshortcuts.Location = New System.Drawing.Point(222, 3)
        Me.lblshortcuts.Name = "lblshortcuts"
        Me.lblshortcuts.Size = New System.Drawing.Size(114, 31)
        Me.lblshortcuts.TabIndex = 15
        Me.lblshortcuts.Text = "Shortcuts"
        Me.lblshortcuts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbllab
        '
        Me.lbllab.AutoSize = True
        Me.lbllab.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbllab.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbllab.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbllab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbllab.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllab.Location = New System.Drawing.Point(6, 3)
        Me.lbllab.Name = "lbllab"
        Me.lbllab.Size = New System.Drawing.Size(84, 31)
        Me.lbllab.TabIndex = 14
        Me.lbllab.Text = "Lab"
        Me.lbllab.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbldoctors
        '
        Me.lbldoctors.AutoSize = True
        Me.lbldoctors.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbldoctors.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbldoctors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbldoctors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbldoctors.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldoctors.Location = New System.Drawing.Point(99, 3)
        Me.lbldoctors.Name = "lbldoctors"
        Me.lbldoctors.Size = New System.Drawing.Size(114, 31)
        Me.lbldoctors.TabIndex = 12
        Me.lbldoctors.Text = "Ref. Doctors"
        Me.lbldoctors.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblbackup
        '
        Me.lblbackup.AutoSize = True
        Me.lblbackup.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblbackup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblbackup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblbackup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblbackup.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbackup.Location = New System.Drawing.Point(754, 3)
        Me.lblbackup.Name = "lblbackup"
        Me.lblbackup.Size = New System.Drawing.Size(164, 31)
        Me.lblbackup.TabIndex = 19
        Me.lblbackup.Text = "Backup && Restore"
        Me.lblbackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblanalyser
        '
        Me.lblanalyser.AutoSize = True
        Me.lblanalyser.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lblanalyser.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblanalyser.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblanalyser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblanalyser.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblanalyser.Location = New System.Drawing.Point(641, 3)
        Me.lblanalyser.Name = "lblanalyser"
        Me.lblanalyser.Size = New System.Drawing.Size(104, 31)
        Me.lblanalyser.TabIndex = 20
        Me.lblanalyser.Text = "Analyser"
        Me.lblanalyser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltestrates
        '
        Me.lbltestrates.AutoSize = True
        Me.lbltestrates.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbltestrates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltestrates.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbltestrates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltestrates.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestrates.Location = New System.Drawing.Point(927, 3)
        Me.lbltestrates.Name = "lbltestrates"
        Me.lbltestrates.Size = New System.Drawing.Size(114, 31)
        Me.lbltestrates.TabIndex = 21
        Me.lbltestrates.Text = "Test Rates"
        Me.lbltestrates.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbltestparameters
        '
        Me.lbltestparameters.AutoSize = True
        Me.lbltestparameters.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.lbltestparameters.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbltestparameters.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lbltestparameters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbltestparameters.Font = New System.Drawing.Font("Calibri", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestparameters.Location = New System.Drawing.Point(1050, 3)
        Me.lbltestparameters.Name = "lbltestparameters"
        Me.lbltestparameters.Size = New System.Drawing.Size(211, 31)
        Me.lbltestparameters.TabIndex = 22
        Me.lbltestparameters.Text = "Define Test Parameters"
        Me.lbltestparameters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'listdoctors
        '
        Me.listdoctors.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.listdoctors.FormattingEnabled = True
        Me.listdoctors.ItemHeight = 16
        Me.listdoctors.Location = New System.Drawing.Point(7, 390)
        Me.listdoctors.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.listdoctors.Name = "listdoctors"
        Me.listdoctors.Size = New System.Drawing.Size(252, 116)
        Me.listdoctors.TabIndex = 10
        Me.listdoctors.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1282, 855)
        Me.Controls.Add(Me.listdoctors)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Patho Lab Pro"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.panelpatient.ResumeLayout(False)
        Me.panelpatient.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.piclogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
