<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestParameters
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TestParameters))
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel
        Me.Label30 = New System.Windows.Forms.Label
        Me.testDetails = New System.Windows.Forms.DataGridView
        Me.SrNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TestName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Rate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btnclose = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbtest = New System.Windows.Forms.ComboBox
        Me.lknewtest = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtrange = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtpara = New System.Windows.Forms.TextBox
        Me.btnadd = New System.Windows.Forms.Button
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.testDetails, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(2)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(731, 37)
        Me.TableLayoutPanel4.TabIndex = 131
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(5, 3)
        Me.Label30.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(721, 31)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Define Test Parameters"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'testDetails
        '
        Me.testDetails.AllowUserToAddRows = False
        Me.testDetails.AllowUserToResizeColumns = False
        Me.testDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.testDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.testDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.testDetails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SrNo, Me.TestName, Me.Rate})
        Me.testDetails.Location = New System.Drawing.Point(12, 75)
        Me.testDetails.Name = "testDetails"
        Me.testDetails.RowTemplate.Height = 24
        Me.testDetails.Size = New System.Drawing.Size(707, 523)
        Me.testDetails.TabIndex = 130
        '
        'SrNo
        '
        Me.SrNo.HeaderText = "Sr. No."
        Me.SrNo.Name = "SrNo"
        Me.SrNo.ReadOnly = True
        '
        'TestName
        '
        Me.TestName.HeaderText = "Parameter"
        Me.TestName.MaxInputLength = 40
        Me.TestName.Name = "TestName"
        Me.TestName.Width = 350
        '
        'Rate
        '
        Me.Rate.HeaderText = "Normal Range"
        Me.Rate.MaxInputLength = 40
        Me.Rate.Name = "Rate"
        Me.Rate.Width = 200
        '
        'btnclose
        '
        Me.btnclose.Image = My.Resources.Resources.Cancel_icon_16
        Me.btnclose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnclose.Location = New System.Drawing.Point(644, 629)
        Me.btnclose.Margin = New System.Windows.Forms.Padding(2)
        Me.btnclose.Name = "btnclose"
        Me.btnclose.Size = New System.Drawing.Size(75, 30)
        Me.btnclose.TabIndex = 4
        Me.btnclose.Text = "Close"
        Me.btnclose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnclose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 17)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "Select Test"
        '
        'cbtest
        '
        Me.cbtest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbtest.FormattingEnabled = True
        Me.cbtest.Location = New System.Drawing.Point(104, 45)
        Me.cbtest.Name = "cbtest"
        Me.cbtest.Size = New System.Drawing.Size(529, 24)
        Me.cbtest.TabIndex = 0
        '
        'lknewtest
        '
        Me.lknewtest.AutoSize = True
        Me.lknewtest.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lknewtest.Location = New System.Drawing.Point(639, 48)
        Me.lknewtest.Name = "lknewtest"
        Me.lknewtest.Size = New System.Drawing.Size(80, 17)
        Me.lknewtest.TabIndex = 135
        Me.lknewtest.TabStop = True
        Me.lknewtest.Text = "New Test"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 636)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 17)
        Me.Label2.TabIndex = 142
        Me.Label2.Text = "Normal Range"
        '
        'txtrange
        '
        Me.txtrange.Location = New System.Drawing.Point(125, 633)
        Me.txtrange.MaxLength = 40
        Me.txtrange.Name = "txtrange"
        Me.txtrange.Size = New System.Drawing.Size(437, 23)
        Me.txtrange.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 607)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 17)
        Me.Label3.TabIndex = 141
        Me.Label3.Text = "Parameter"
        '
        'txtpara
        '
        Me.txtpara.Location = New System.Drawing.Point(125, 604)
        Me.txtpara.MaxLength = 40
        Me.txtpara.Name = "txtpara"
        Me.txtpara.Size = New System.Drawing.Size(437, 23)
        Me.txtpara.TabIndex = 1
        '
        'btnadd
        '
        Me.btnadd.Image = My.Resources.Resources.Add_icon_16
        Me.btnadd.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnadd.Location = New System.Drawing.Point(567, 629)
        Me.btnadd.Margin = New System.Windows.Forms.Padding(2)
        Me.btnadd.Name = "btnadd"
        Me.btnadd.Size = New System.Drawing.Size(73, 30)
        Me.btnadd.TabIndex = 3
        Me.btnadd.Text = "Add"
        Me.btnadd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnadd.UseVisualStyleBackColor = True
        '
        'TestParameters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(731, 669)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtrange)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtpara)
        Me.Controls.Add(Me.btnadd)
        Me.Controls.Add(Me.lknewtest)
        Me.Controls.Add(Me.cbtest)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.testDetails)
        Me.Controls.Add(Me.btnclose)
        Me.Font = New System.Drawing.Font("Verdana", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TestParameters"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TestParameters"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.testDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents testDetails As System.Windows.Forms.DataGridView
    Friend WithEvents btnclose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbtest As System.Windows.Forms.ComboBox
    Friend WithEvents lknewtest As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtrange As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtpara As System.Windows.Forms.TextBox
    Friend WithEvents btnadd As System.Windows.Forms.Button
    Friend WithEvents SrNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TestName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
