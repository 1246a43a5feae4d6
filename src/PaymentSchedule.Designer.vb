<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentSchedule
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataSet = New System.Data.DataSet
        Me.Payments = New System.Data.DataTable
        Me.Payoff = New System.Data.DataTable
        Me.Original = New System.Data.DataTable
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.ButtonGraph = New System.Windows.Forms.Button
        Me.ButtonExcel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxRepaid1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxRepaid2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxPayments1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBoxPayments2 = New System.Windows.Forms.TextBox
        Me.ButtonSavings = New System.Windows.Forms.Button
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Payments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Payoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Original, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AutoGenerateColumns = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.DataMember = "Payments"
        Me.DataGridView2.DataSource = Me.DataSet
        Me.DataGridView2.Location = New System.Drawing.Point(12, 107)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(524, 381)
        Me.DataGridView2.TabIndex = 3
        Me.DataGridView2.TabStop = False
        '
        'DataSet
        '
        Me.DataSet.DataSetName = "DataSet"
        Me.DataSet.Tables.AddRange(New System.Data.DataTable() {Me.Payments, Me.Payoff, Me.Original})
        '
        'Payments
        '
        Me.Payments.TableName = "Payments"
        '
        'Payoff
        '
        Me.Payoff.TableName = "Payoff"
        '
        'Original
        '
        Me.Original.TableName = "Original"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(433, 494)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(103, 23)
        Me.ButtonClose.TabIndex = 3
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'ButtonGraph
        '
        Me.ButtonGraph.Location = New System.Drawing.Point(106, 494)
        Me.ButtonGraph.Name = "ButtonGraph"
        Me.ButtonGraph.Size = New System.Drawing.Size(103, 23)
        Me.ButtonGraph.TabIndex = 0
        Me.ButtonGraph.Text = "Graph"
        Me.ButtonGraph.UseVisualStyleBackColor = True
        '
        'ButtonExcel
        '
        Me.ButtonExcel.Location = New System.Drawing.Point(215, 494)
        Me.ButtonExcel.Name = "ButtonExcel"
        Me.ButtonExcel.Size = New System.Drawing.Size(103, 23)
        Me.ButtonExcel.TabIndex = 1
        Me.ButtonExcel.Text = "Export to Excel"
        Me.ButtonExcel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Payment Schedule"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(84, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Normal Repayment"
        '
        'TextBoxRepaid1
        '
        Me.TextBoxRepaid1.Location = New System.Drawing.Point(69, 50)
        Me.TextBoxRepaid1.Name = "TextBoxRepaid1"
        Me.TextBoxRepaid1.ReadOnly = True
        Me.TextBoxRepaid1.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxRepaid1.TabIndex = 11
        Me.TextBoxRepaid1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(66, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Total Repaid"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(302, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Reduced Repayment"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(289, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Total Repaid"
        '
        'TextBoxRepaid2
        '
        Me.TextBoxRepaid2.Location = New System.Drawing.Point(292, 50)
        Me.TextBoxRepaid2.Name = "TextBoxRepaid2"
        Me.TextBoxRepaid2.ReadOnly = True
        Me.TextBoxRepaid2.Size = New System.Drawing.Size(100, 20)
        Me.TextBoxRepaid2.TabIndex = 14
        Me.TextBoxRepaid2.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(172, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "# Payments"
        '
        'TextBoxPayments1
        '
        Me.TextBoxPayments1.Location = New System.Drawing.Point(175, 50)
        Me.TextBoxPayments1.Name = "TextBoxPayments1"
        Me.TextBoxPayments1.ReadOnly = True
        Me.TextBoxPayments1.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxPayments1.TabIndex = 16
        Me.TextBoxPayments1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(395, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "# Payments"
        '
        'TextBoxPayments2
        '
        Me.TextBoxPayments2.Location = New System.Drawing.Point(398, 50)
        Me.TextBoxPayments2.Name = "TextBoxPayments2"
        Me.TextBoxPayments2.ReadOnly = True
        Me.TextBoxPayments2.Size = New System.Drawing.Size(50, 20)
        Me.TextBoxPayments2.TabIndex = 18
        Me.TextBoxPayments2.TabStop = False
        '
        'ButtonSavings
        '
        Me.ButtonSavings.Location = New System.Drawing.Point(324, 494)
        Me.ButtonSavings.Name = "ButtonSavings"
        Me.ButtonSavings.Size = New System.Drawing.Size(103, 23)
        Me.ButtonSavings.TabIndex = 2
        Me.ButtonSavings.Text = "Calculate Savings"
        Me.ButtonSavings.UseVisualStyleBackColor = True
        '
        'PaymentSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 529)
        Me.Controls.Add(Me.ButtonSavings)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxPayments2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBoxPayments1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxRepaid2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxRepaid1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonExcel)
        Me.Controls.Add(Me.ButtonGraph)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.DataGridView2)
        Me.Name = "PaymentSchedule"
        Me.Text = "Payments"
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Payments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Payoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Original, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents DataSet As System.Data.DataSet
    Friend WithEvents Payments As System.Data.DataTable
    Friend WithEvents Payoff As System.Data.DataTable
    Friend WithEvents ButtonGraph As System.Windows.Forms.Button
    Friend WithEvents ButtonExcel As System.Windows.Forms.Button
    Friend WithEvents Original As System.Data.DataTable
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRepaid1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRepaid2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPayments1 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPayments2 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonSavings As System.Windows.Forms.Button
End Class
