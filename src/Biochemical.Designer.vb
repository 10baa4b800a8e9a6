<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Biochemical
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Biochemical))
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.testdate = New System.Windows.Forms.DateTimePicker()
        Me.lbldoc = New System.Windows.Forms.Label()
        Me.lblgender = New System.Windows.Forms.Label()
        Me.lblname = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.txtsgpt = New System.Windows.Forms.TextBox()
        Me.txttri = New System.Windows.Forms.TextBox()
        Me.txthdl = New System.Windows.Forms.TextBox()
        Me.txtckmb = New System.Windows.Forms.TextBox()
        Me.txtsgot = New System.Windows.Forms.TextBox()
        Me.txtcholesterol = New System.Windows.Forms.TextBox()
        Me.txtbun = New System.Windows.Forms.TextBox()
        Me.txtcreatinine = New System.Windows.Forms.TextBox()
        Me.txturea = New System.Windows.Forms.TextBox()
        Me.txtglupgpl = New System.Windows.Forms.TextBox()
        Me.txtglufast = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtgt = New System.Windows.Forms.TextBox()
        Me.txtcalcium = New System.Windows.Forms.TextBox()
        Me.txtphosphorous = New System.Windows.Forms.TextBox()
        Me.txturicacid = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtamylase = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtldh = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtagratio = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtglobulin = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtalbumin = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtserum = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtalk = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtindirect = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtdirect = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txttotal = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblaction = New System.Windows.Forms.Label()
        Me.btnsaveprint = New System.Windows.Forms.Button()
        Me.paneltransfer = New System.Windows.Forms.Panel()
        Me.btncancel = New System.Windows.Forms.Button()
        Me.btndone = New System.Windows.Forms.Button()
        Me.listdoctors = New System.Windows.Forms.ListBox()
        Me.listpatient = New System.Windows.Forms.ListBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.testdatetr = New System.Windows.Forms.DateTimePicker()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lbltestidtr = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.btntransfer = New System.Windows.Forms.Button()
        Me.btnclose = New System.Windows.Forms.Button()
        Me.btnsave = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.txtlabno = New System.Windows.Forms.TextBox()
        Me.txtrate = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lbltestid = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.paneltransfer.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(575, 45)
        Me.TableLayoutPanel4.TabIndex = 14
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Calibri", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(6, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(563, 39)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Biochemical Test"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'testdate
        '
        Me.testdate.CustomFormat = "dd-MMM-yyyy"
        Me.testdate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.testdate.Location = New System.Drawing.Point(56, 94)
        Me.testdate.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.testdate.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.testdate.MinDate = New Date(1950, 1, 1, 0, 0, 0, 0)
        Me.testdate.Name = "testdate"
        Me.testdate.Size = New System.Drawing.Size(130, 22)
        Me.testdate.TabIndex = 30
        '
        'lbldoc
        '
        Me.lbldoc.AutoSize = True
        Me.lbldoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldoc.Location = New System.Drawing.Point(99, 133)
        Me.lbldoc.Name = "lbldoc"
        Me.lbldoc.Size = New System.Drawing.Size(0, 17)
        Me.lbldoc.TabIndex = 131
        '
        'lblgender
        '
        Me.lblgender.AutoSize = True
        Me.lblgender.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgender.Location = New System.Drawing.Point(500, 57)
        Me.lblgender.Name = "lblgender"
        Me.lblgender.Size = New System.Drawing.Size(0, 17)
        Me.lblgender.TabIndex = 130
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.Location = New System.Drawing.Point(111, 57)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 17)
        Me.lblname.TabIndex = 129
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(427, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 17)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "Gender"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 17)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 17)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Patient Name"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(13, 133)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(80, 17)
        Me.Label44.TabIndex = 128
        Me.Label44.Text = "Ref. Doctor"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 161)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtsgpt)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txttri)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txthdl)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtckmb)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtsgot)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtcholesterol)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtbun)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtcreatinine)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txturea)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtglupgpl)
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtglufast)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label15)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label16)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtgt)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtcalcium)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtphosphorous)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txturicacid)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label29)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtamylase)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label26)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtldh)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label27)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtagratio)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label28)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtglobulin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtalbumin)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label25)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtserum)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtalk)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label24)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtindirect)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label17)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtdirect)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label23)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txttotal)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label18)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label22)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label19)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label21)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label20)
        Me.SplitContainer1.Size = New System.Drawing.Size(561, 444)
        Me.SplitContainer1.SplitterDistance = 280
        Me.SplitContainer1.SplitterWidth = 1
        Me.SplitContainer1.TabIndex = 0
        '
        'txtsgpt
        '
        Me.txtsgpt.Location = New System.Drawing.Point(165, 296)
        Me.txtsgpt.MaxLength = 20
        Me.txtsgpt.Name = "txtsgpt"
        Me.txtsgpt.Size = New System.Drawing.Size(100, 22)
        Me.txtsgpt.TabIndex = 11
        '
        'txttri
        '
        Me.txttri.Location = New System.Drawing.Point(165, 270)
        Me.txttri.MaxLength = 20
        Me.txttri.Name = "txttri"
        Me.txttri.Size = New System.Drawing.Size(100, 22)
        Me.txttri.TabIndex = 10
        '
        'txthdl
        '
        Me.txthdl.Location = New System.Drawing.Point(165, 241)
        Me.txthdl.MaxLength = 20
        Me.txthdl.Name = "txthdl"
        Me.txthdl.Size = New System.Drawing.Size(100, 22)
        Me.txthdl.TabIndex = 9
        '
        'txtckmb
        '
        Me.txtckmb.Location = New System.Drawing.Point(165, 214)
        Me.txtckmb.MaxLength = 20
        Me.txtckmb.Name = "txtckmb"
        Me.txtckmb.Size = New System.Drawing.Size(100, 22)
        Me.txtckmb.TabIndex = 8
        '
        'txtsgot
        '
        Me.txtsgot.Location = New System.Drawing.Point(165, 182)
        Me.txtsgot.MaxLength = 20
        Me.txtsgot.Name = "txtsgot"
        Me.txtsgot.Size = New System.Drawing.Size(100, 22)
        Me.txtsgot.TabIndex = 7
        '
        'txtcholesterol
        '
        Me.txtcholesterol.Location = New System.Drawing.Point(165, 152)
        Me.txtcholesterol.MaxLength = 20
        Me.txtcholesterol.Name = "txtcholesterol"
        Me.txtcholesterol.Size = New System.Drawing.Size(100, 22)
        Me.txtcholesterol.TabIndex = 6
        '
        'txtbun
        '
        Me.txtbun.Location = New System.Drawing.Point(165, 126)
        Me.txtbun.MaxLength = 20
        Me.txtbun.Name = "txtbun"
        Me.txtbun.Size = New System.Drawing.Size(100, 22)
        Me.txtbun.TabIndex = 5
        '
        'txtcreatinine
        '
        Me.txtcreatinine.Location = New System.Drawing.Point(165, 97)
        Me.txtcreatinine.MaxLength = 20
        Me.txtcreatinine.Name = "txtcreatinine"
        Me.txtcreatinine.Size = New System.Drawing.Size(100, 22)
        Me.txtcreatinine.TabIndex = 4
        '
        'txturea
        '
        Me.txturea.Location = New System.Drawing.Point(165, 70)
        Me.txturea.MaxLength = 20
        Me.txturea.Name = "txturea"
        Me.txturea.Size = New System.Drawing.Size(100, 22)
        Me.txturea.TabIndex = 3
        '
        'txtglupgpl
        '
        Me.txtglupgpl.Location = New System.Drawing.Point(165, 42)
        Me.txtglupgpl.MaxLength = 20
        Me.txtglupgpl.Name = "txtglupgpl"
        Me.txtglupgpl.Size = New System.Drawing.Size(100, 22)
        Me.txtglupgpl.TabIndex = 2
        '
        'txtglufast
        '
        Me.txtglufast.Location = New System.Drawing.Point(165, 15)
        Me.txtglufast.MaxLength = 20
        Me.txtglufast.Name = "txtglufast"
        Me.txtglufast.Size = New System.Drawing.Size(100, 22)
        Me.txtglufast.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 244)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 17)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "HDL Cholesterol"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 273)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(113, 17)
        Me.Label15.TabIndex = 9
        Me.Label15.Text = "S. Tri Glycerides"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 299)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(114, 17)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "S. G. P. T. (ALT)"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 217)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 17)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "CK - MB"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 185)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(117, 17)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "S. G. O. T. (AST)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 45)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(146, 17)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "B. Glucose P. G. P. L."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 17)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "B. Urea"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "S. Creatinine"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "B. U. N."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 17)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "S. Cholesterol"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "B. Glucose Fasting"
        '
        'txtgt
        '
        Me.txtgt.Location = New System.Drawing.Point(165, 410)
        Me.txtgt.MaxLength = 20
        Me.txtgt.Name = "txtgt"
        Me.txtgt.Size = New System.Drawing.Size(100, 22)
        Me.txtgt.TabIndex = 25
        '
        'txtcalcium
        '
        Me.txtcalcium.Location = New System.Drawing.Point(165, 381)
        Me.txtcalcium.MaxLength = 20
        Me.txtcalcium.Name = "txtcalcium"
        Me.txtcalcium.Size = New System.Drawing.Size(100, 22)
        Me.txtcalcium.TabIndex = 24
        '
        'txtphosphorous
        '
        Me.txtphosphorous.Location = New System.Drawing.Point(165, 352)
        Me.txtphosphorous.MaxLength = 20
        Me.txtphosphorous.Name = "txtphosphorous"
        Me.txtphosphorous.Size = New System.Drawing.Size(100, 22)
        Me.txtphosphorous.TabIndex = 23
        '
        'txturicacid
        '
        Me.txturicacid.Location = New System.Drawing.Point(165, 323)
        Me.txturicacid.MaxLength = 20
        Me.txturicacid.Name = "txturicacid"
        Me.txturicacid.Size = New System.Drawing.Size(100, 22)
        Me.txturicacid.TabIndex = 22
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(16, 384)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(74, 17)
        Me.Label29.TabIndex = 25
        Me.Label29.Text = "S. Calcium"
        '
        'txtamylase
        '
        Me.txtamylase.Location = New System.Drawing.Point(165, 297)
        Me.txtamylase.MaxLength = 20
        Me.txtamylase.Name = "txtamylase"
        Me.txtamylase.Size = New System.Drawing.Size(100, 22)
        Me.txtamylase.TabIndex = 21
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(16, 326)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 17)
        Me.Label26.TabIndex = 24
        Me.Label26.Text = "S. Uric Acid"
        '
        'txtldh
        '
        Me.txtldh.Location = New System.Drawing.Point(165, 268)
        Me.txtldh.MaxLength = 20
        Me.txtldh.Name = "txtldh"
        Me.txtldh.Size = New System.Drawing.Size(100, 22)
        Me.txtldh.TabIndex = 20
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(16, 355)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(109, 17)
        Me.Label27.TabIndex = 23
        Me.Label27.Text = "S. Phosphorous"
        '
        'txtagratio
        '
        Me.txtagratio.Location = New System.Drawing.Point(165, 241)
        Me.txtagratio.MaxLength = 20
        Me.txtagratio.Name = "txtagratio"
        Me.txtagratio.Size = New System.Drawing.Size(100, 22)
        Me.txtagratio.TabIndex = 19
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 299)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(61, 17)
        Me.Label28.TabIndex = 22
        Me.Label28.Text = "Amylase"
        '
        'txtglobulin
        '
        Me.txtglobulin.Location = New System.Drawing.Point(165, 209)
        Me.txtglobulin.MaxLength = 20
        Me.txtglobulin.Name = "txtglobulin"
        Me.txtglobulin.Size = New System.Drawing.Size(100, 22)
        Me.txtglobulin.TabIndex = 18
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(16, 244)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "A/G Ratio"
        '
        'txtalbumin
        '
        Me.txtalbumin.Location = New System.Drawing.Point(165, 179)
        Me.txtalbumin.MaxLength = 20
        Me.txtalbumin.Name = "txtalbumin"
        Me.txtalbumin.Size = New System.Drawing.Size(100, 22)
        Me.txtalbumin.TabIndex = 17
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(16, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(87, 17)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "S. Bilirubin"
        '
        'txtserum
        '
        Me.txtserum.Location = New System.Drawing.Point(165, 153)
        Me.txtserum.MaxLength = 20
        Me.txtserum.Name = "txtserum"
        Me.txtserum.Size = New System.Drawing.Size(100, 22)
        Me.txtserum.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(16, 273)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 17)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "L. D. H."
        '
        'txtalk
        '
        Me.txtalk.Location = New System.Drawing.Point(165, 124)
        Me.txtalk.MaxLength = 20
        Me.txtalk.Name = "txtalk"
        Me.txtalk.Size = New System.Drawing.Size(100, 22)
        Me.txtalk.TabIndex = 15
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(16, 155)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(141, 17)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Serum Proteins Total"
        '
        'txtindirect
        '
        Me.txtindirect.Location = New System.Drawing.Point(165, 97)
        Me.txtindirect.MaxLength = 20
        Me.txtindirect.Name = "txtindirect"
        Me.txtindirect.Size = New System.Drawing.Size(100, 22)
        Me.txtindirect.TabIndex = 14
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 413)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 17)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "Ɣ GT (G. G. T. P.)"
        '
        'txtdirect
        '
        Me.txtdirect.Location = New System.Drawing.Point(165, 69)
        Me.txtdirect.MaxLength = 20
        Me.txtdirect.Name = "txtdirect"
        Me.txtdirect.Size = New System.Drawing.Size(100, 22)
        Me.txtdirect.TabIndex = 13
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(16, 129)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 17)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Alk. Phosphtase"
        '
        'txttotal
        '
        Me.txttotal.Location = New System.Drawing.Point(165, 42)
        Me.txttotal.MaxLength = 20
        Me.txttotal.Name = "txttotal"
        Me.txttotal.Size = New System.Drawing.Size(100, 22)
        Me.txttotal.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 217)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(60, 17)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Globulin"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 17)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "Indirect"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 185)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 17)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Albumin"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 73)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 17)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "Direct"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 17)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Total"
        '
        'lblaction
        '
        Me.lblaction.AutoSize = True
        Me.lblaction.Location = New System.Drawing.Point(192, 620)
        Me.lblaction.Name = "lblaction"
        Me.lblaction.Size = New System.Drawing.Size(0, 17)
        Me.lblaction.TabIndex = 139
        Me.lblaction.Visible = False
        '
        'btnsaveprint
        '
        Me.btnsaveprint.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnsaveprint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsaveprint.Location = New System.Drawing.Point(338, 611)
        Me.btnsaveprint.Name = "btnsaveprint"
        Me.btnsaveprint.Size = New System.Drawing.Size(127, 35)
        Me.btnsaveprint.TabIndex = 26
        Me.btnsaveprint.Text = "Save && Print"
        Me.btnsaveprint.UseVisualStyleBackColor = True
        '
        'paneltransfer
        '
        Me.paneltransfer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.paneltransfer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.paneltransfer.Controls.Add(Me.btncancel)
        Me.paneltransfer.Controls.Add(Me.btndone)
        Me.paneltransfer.Controls.Add(Me.listdoctors)
        Me.paneltransfer.Controls.Add(Me.listpatient)
        Me.paneltransfer.Controls.Add(Me.TableLayoutPanel1)
        Me.paneltransfer.Controls.Add(Me.testdatetr)
        Me.paneltransfer.Controls.Add(Me.Label48)
        Me.paneltransfer.Controls.Add(Me.lbltestidtr)
        Me.paneltransfer.Controls.Add(Me.Label46)
        Me.paneltransfer.Location = New System.Drawing.Point(106, 203)
        Me.paneltransfer.Name = "paneltransfer"
        Me.paneltransfer.Size = New System.Drawing.Size(362, 311)
        Me.paneltransfer.TabIndex = 140
        Me.paneltransfer.Visible = False
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(188, 264)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 35)
        Me.btncancel.TabIndex = 35
        Me.btncancel.Text = "Cancel"
        Me.btncancel.UseVisualStyleBackColor = True
        '
        'btndone
        '
        Me.btndone.Location = New System.Drawing.Point(107, 264)
        Me.btndone.Name = "btndone"
        Me.btndone.Size = New System.Drawing.Size(75, 35)
        Me.btndone.TabIndex = 34
        Me.btndone.Text = "Done"
        Me.btndone.UseVisualStyleBackColor = True
        '
        'listdoctors
        '
        Me.listdoctors.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listdoctors.FormattingEnabled = True
        Me.listdoctors.ItemHeight = 16
        Me.listdoctors.Location = New System.Drawing.Point(20, 174)
        Me.listdoctors.Name = "listdoctors"
        Me.listdoctors.Size = New System.Drawing.Size(321, 84)
        Me.listdoctors.TabIndex = 33
        '
        'listpatient
        '
        Me.listpatient.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listpatient.FormattingEnabled = True
        Me.listpatient.ItemHeight = 16
        Me.listpatient.Location = New System.Drawing.Point(20, 81)
        Me.listpatient.Name = "listpatient"
        Me.listpatient.Size = New System.Drawing.Size(321, 84)
        Me.listpatient.TabIndex = 32
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.InsetDouble
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label50, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(360, 45)
        Me.TableLayoutPanel1.TabIndex = 45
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
        Me.testdatetr.TabIndex = 31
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
        'btntransfer
        '
        Me.btntransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btntransfer.Image = My.Resources.Resources.icon_transfer_16
        Me.btntransfer.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btntransfer.Location = New System.Drawing.Point(471, 611)
        Me.btntransfer.Name = "btntransfer"
        Me.btntransfer.Size = New System.Drawing.Size(96, 35)
        Me.btntransfer.TabIndex = 29
        Me.btntransfer.Text = "Transfer"
        Me.btntransfer.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btntransfer.UseVisualStyleBackColor = True
        '
        'btnclose
        '
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.Location = New System.Drawing.Point(89, 611)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(76, 35)
        Me.btnclose.TabIndex = 28
        Me.btnclose.Text = "Close"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'btnsave
        '
        Me.btnsave.Image = My.Resources.Resources.Save_icon_16
        Me.btnsave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnsave.Location = New System.Drawing.Point(7, 611)
        Me.btnsave.Name = "btnsave"
        Me.btnsave.Size = New System.Drawing.Size(76, 35)
        Me.btnsave.TabIndex = 27
        Me.btnsave.Text = "Save"
        Me.btnsave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnsave.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(427, 110)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(54, 17)
        Me.Label54.TabIndex = 228
        Me.Label54.Text = "Lab No"
        '
        'txtlabno
        '
        Me.txtlabno.Location = New System.Drawing.Point(503, 107)
        Me.txtlabno.MaxLength = 10
        Me.txtlabno.Name = "txtlabno"
        Me.txtlabno.Size = New System.Drawing.Size(64, 22)
        Me.txtlabno.TabIndex = 227
        '
        'txtrate
        '
        Me.txtrate.Location = New System.Drawing.Point(503, 133)
        Me.txtrate.MaxLength = 10
        Me.txtrate.Name = "txtrate"
        Me.txtrate.Size = New System.Drawing.Size(64, 22)
        Me.txtrate.TabIndex = 226
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(427, 136)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(70, 17)
        Me.Label53.TabIndex = 225
        Me.Label53.Text = "Test Rate"
        '
        'lbltestid
        '
        Me.lbltestid.AutoSize = True
        Me.lbltestid.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltestid.Location = New System.Drawing.Point(500, 85)
        Me.lbltestid.Name = "lbltestid"
        Me.lbltestid.Size = New System.Drawing.Size(0, 17)
        Me.lbltestid.TabIndex = 224
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(427, 85)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(51, 17)
        Me.Label47.TabIndex = 223
        Me.Label47.Text = "Test Id"
        '
        'Biochemical
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(575, 652)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.txtlabno)
        Me.Controls.Add(Me.txtrate)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.lbltestid)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.paneltransfer)
        Me.Controls.Add(Me.lblaction)
        Me.Controls.Add(Me.btntransfer)
        Me.Controls.Add(Me.btnsaveprint)
        Me.Controls.Add(Me.btnclose)
        Me.Controls.Add(Me.btnsave)
        Me.Controls.Add(Me.SplitContainer1)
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
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Biochemical"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Biochemical Test"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.paneltransfer.ResumeLayout(False)
        Me.paneltransfer.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents testdate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldoc As System.Windows.Forms.Label
    Friend WithEvents lblgender As System.Windows.Forms.Label
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblaction As System.Windows.Forms.Label
    Friend WithEvents btntransfer As System.Windows.Forms.Button
    Friend WithEvents btnsaveprint As System.Windows.Forms.Button
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents btnsave As System.Windows.Forms.Button
    Friend WithEvents txttri As System.Windows.Forms.TextBox
    Friend WithEvents txthdl As System.Windows.Forms.TextBox
    Friend WithEvents txtckmb As System.Windows.Forms.TextBox
    Friend WithEvents txtsgot As System.Windows.Forms.TextBox
    Friend WithEvents txtcholesterol As System.Windows.Forms.TextBox
    Friend WithEvents txtbun As System.Windows.Forms.TextBox
    Friend WithEvents txtcreatinine As System.Windows.Forms.TextBox
    Friend WithEvents txturea As System.Windows.Forms.TextBox
    Friend WithEvents txtglupgpl As System.Windows.Forms.TextBox
    Friend WithEvents txtglufast As System.Windows.Forms.TextBox
    Friend WithEvents txturicacid As System.Windows.Forms.TextBox
    Friend WithEvents txtamylase As System.Windows.Forms.TextBox
    Friend WithEvents txtldh As System.Windows.Forms.TextBox
    Friend WithEvents txtagratio As System.Windows.Forms.TextBox
    Friend WithEvents txtglobulin As System.Windows.Forms.TextBox
    Friend WithEvents txtalbumin As System.Windows.Forms.TextBox
    Friend WithEvents txtserum As System.Windows.Forms.TextBox
    Friend WithEvents txtalk As System.Windows.Forms.TextBox
    Friend WithEvents txtindirect As System.Windows.Forms.TextBox
    Friend WithEvents txtdirect As System.Windows.Forms.TextBox
    Friend WithEvents txttotal As System.Windows.Forms.TextBox
    Friend WithEvents txtsgpt As System.Windows.Forms.TextBox
    Friend WithEvents txtgt As System.Windows.Forms.TextBox
    Friend WithEvents txtcalcium As System.Windows.Forms.TextBox
    Friend WithEvents txtphosphorous As System.Windows.Forms.TextBox
    Friend WithEvents paneltransfer As System.Windows.Forms.Panel
    Friend WithEvents btncancel As System.Windows.Forms.Button
    Friend WithEvents btndone As System.Windows.Forms.Button
    Friend WithEvents listdoctors As System.Windows.Forms.ListBox
    Friend WithEvents listpatient As System.Windows.Forms.ListBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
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
