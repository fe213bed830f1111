<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BusinessRevenue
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BusinessRevenue))
        Me.b_exit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.l_quarteryear = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.b_graphs = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.t_q1Cash = New System.Windows.Forms.TextBox
        Me.t_q2Cash = New System.Windows.Forms.TextBox
        Me.t_q3Cash = New System.Windows.Forms.TextBox
        Me.t_q4Cash = New System.Windows.Forms.TextBox
        Me.t_q1Taxes = New System.Windows.Forms.TextBox
        Me.t_q2Taxes = New System.Windows.Forms.TextBox
        Me.t_q3Taxes = New System.Windows.Forms.TextBox
        Me.t_q4Taxes = New System.Windows.Forms.TextBox
        Me.t_q1Total = New System.Windows.Forms.TextBox
        Me.t_q2Total = New System.Windows.Forms.TextBox
        Me.t_q3Total = New System.Windows.Forms.TextBox
        Me.t_q4Total = New System.Windows.Forms.TextBox
        Me.t_totalCash = New System.Windows.Forms.TextBox
        Me.t_TotalTaxes = New System.Windows.Forms.TextBox
        Me.t_TotalSales = New System.Windows.Forms.TextBox
        Me.t_Q1RefundCash = New System.Windows.Forms.TextBox
        Me.t_AllTaxes = New System.Windows.Forms.TextBox
        Me.t_AllCash = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.t_q4_profits = New System.Windows.Forms.TextBox
        Me.t_q3_profits = New System.Windows.Forms.TextBox
        Me.t_q2_profits = New System.Windows.Forms.TextBox
        Me.t_q1_profits = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.t_TotalProfits = New System.Windows.Forms.TextBox
        Me.t_Q2RefundCash = New System.Windows.Forms.TextBox
        Me.t_Q3RefundCash = New System.Windows.Forms.TextBox
        Me.t_Q4RefundCash = New System.Windows.Forms.TextBox
        Me.t_TotalRefunds = New System.Windows.Forms.TextBox
        Me.t_tot_AddExp = New System.Windows.Forms.TextBox
        Me.t_q4_AddExp = New System.Windows.Forms.TextBox
        Me.t_q3_AddExp = New System.Windows.Forms.TextBox
        Me.t_q2_AddExp = New System.Windows.Forms.TextBox
        Me.t_q1_AddExp = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_Edit = New System.Windows.Forms.Button
        Me.b_remove = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.l_expense = New System.Windows.Forms.ListBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.t_ExpDesc = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.b_ok = New System.Windows.Forms.Button
        Me.t_AddExp = New System.Windows.Forms.TextBox
        Me.r_q4 = New System.Windows.Forms.RadioButton
        Me.r_q3 = New System.Windows.Forms.RadioButton
        Me.r_q2 = New System.Windows.Forms.RadioButton
        Me.r_q1 = New System.Windows.Forms.RadioButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Info = New System.Windows.Forms.StatusStrip
        Me.StatusText = New System.Windows.Forms.ToolStripStatusLabel
        Me.GroupBox1.SuspendLayout()
        Me.Info.SuspendLayout()
        Me.SuspendLayout()
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_exit.Location = New System.Drawing.Point(589, 427)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(82, 65)
        Me.b_exit.TabIndex = 16
        Me.b_exit.Text = "Exit"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 18)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Q1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 18)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Q2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 131)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 18)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Q3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(26, 18)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Q4"
        '
        'l_quarteryear
        '
        Me.l_quarteryear.AutoSize = True
        Me.l_quarteryear.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_quarteryear.Location = New System.Drawing.Point(12, 9)
        Me.l_quarteryear.Name = "l_quarteryear"
        Me.l_quarteryear.Size = New System.Drawing.Size(257, 22)
        Me.l_quarteryear.TabIndex = 21
        Me.l_quarteryear.Text = "You are in the %quarter of %year"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(7, 199)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 22)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Total"
        '
        'b_graphs
        '
        Me.b_graphs.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_graphs.Location = New System.Drawing.Point(12, 476)
        Me.b_graphs.Name = "b_graphs"
        Me.b_graphs.Size = New System.Drawing.Size(167, 30)
        Me.b_graphs.TabIndex = 30
        Me.b_graphs.Text = "Graphs and charts"
        Me.b_graphs.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(50, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 22)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Revenue"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(151, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(48, 22)
        Me.Label14.TabIndex = 41
        Me.Label14.Text = "Taxes"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(349, 43)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(82, 22)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Total Sales"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(250, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 18)
        Me.Label21.TabIndex = 48
        Me.Label21.Text = "Cash refunded"
        '
        't_q1Cash
        '
        Me.t_q1Cash.BackColor = System.Drawing.Color.White
        Me.t_q1Cash.Location = New System.Drawing.Point(54, 67)
        Me.t_q1Cash.Name = "t_q1Cash"
        Me.t_q1Cash.ReadOnly = True
        Me.t_q1Cash.Size = New System.Drawing.Size(94, 20)
        Me.t_q1Cash.TabIndex = 95
        Me.t_q1Cash.Text = "0"
        '
        't_q2Cash
        '
        Me.t_q2Cash.BackColor = System.Drawing.Color.White
        Me.t_q2Cash.Location = New System.Drawing.Point(54, 96)
        Me.t_q2Cash.Name = "t_q2Cash"
        Me.t_q2Cash.ReadOnly = True
        Me.t_q2Cash.Size = New System.Drawing.Size(94, 20)
        Me.t_q2Cash.TabIndex = 96
        Me.t_q2Cash.Text = "0"
        '
        't_q3Cash
        '
        Me.t_q3Cash.BackColor = System.Drawing.Color.White
        Me.t_q3Cash.Location = New System.Drawing.Point(54, 128)
        Me.t_q3Cash.Name = "t_q3Cash"
        Me.t_q3Cash.ReadOnly = True
        Me.t_q3Cash.Size = New System.Drawing.Size(94, 20)
        Me.t_q3Cash.TabIndex = 97
        Me.t_q3Cash.Text = "0"
        '
        't_q4Cash
        '
        Me.t_q4Cash.BackColor = System.Drawing.Color.White
        Me.t_q4Cash.Location = New System.Drawing.Point(54, 160)
        Me.t_q4Cash.Name = "t_q4Cash"
        Me.t_q4Cash.ReadOnly = True
        Me.t_q4Cash.Size = New System.Drawing.Size(94, 20)
        Me.t_q4Cash.TabIndex = 98
        Me.t_q4Cash.Text = "0"
        '
        't_q1Taxes
        '
        Me.t_q1Taxes.BackColor = System.Drawing.Color.White
        Me.t_q1Taxes.Location = New System.Drawing.Point(154, 67)
        Me.t_q1Taxes.Name = "t_q1Taxes"
        Me.t_q1Taxes.ReadOnly = True
        Me.t_q1Taxes.Size = New System.Drawing.Size(94, 20)
        Me.t_q1Taxes.TabIndex = 99
        Me.t_q1Taxes.Text = "0"
        '
        't_q2Taxes
        '
        Me.t_q2Taxes.BackColor = System.Drawing.Color.White
        Me.t_q2Taxes.Location = New System.Drawing.Point(154, 96)
        Me.t_q2Taxes.Name = "t_q2Taxes"
        Me.t_q2Taxes.ReadOnly = True
        Me.t_q2Taxes.Size = New System.Drawing.Size(94, 20)
        Me.t_q2Taxes.TabIndex = 100
        Me.t_q2Taxes.Text = "0"
        '
        't_q3Taxes
        '
        Me.t_q3Taxes.BackColor = System.Drawing.Color.White
        Me.t_q3Taxes.Location = New System.Drawing.Point(154, 128)
        Me.t_q3Taxes.Name = "t_q3Taxes"
        Me.t_q3Taxes.ReadOnly = True
        Me.t_q3Taxes.Size = New System.Drawing.Size(94, 20)
        Me.t_q3Taxes.TabIndex = 101
        Me.t_q3Taxes.Text = "0"
        '
        't_q4Taxes
        '
        Me.t_q4Taxes.BackColor = System.Drawing.Color.White
        Me.t_q4Taxes.Location = New System.Drawing.Point(154, 160)
        Me.t_q4Taxes.Name = "t_q4Taxes"
        Me.t_q4Taxes.ReadOnly = True
        Me.t_q4Taxes.Size = New System.Drawing.Size(94, 20)
        Me.t_q4Taxes.TabIndex = 102
        Me.t_q4Taxes.Text = "0"
        '
        't_q1Total
        '
        Me.t_q1Total.BackColor = System.Drawing.Color.White
        Me.t_q1Total.Location = New System.Drawing.Point(353, 67)
        Me.t_q1Total.Name = "t_q1Total"
        Me.t_q1Total.ReadOnly = True
        Me.t_q1Total.Size = New System.Drawing.Size(94, 20)
        Me.t_q1Total.TabIndex = 103
        Me.t_q1Total.Text = "0"
        '
        't_q2Total
        '
        Me.t_q2Total.BackColor = System.Drawing.Color.White
        Me.t_q2Total.Location = New System.Drawing.Point(353, 97)
        Me.t_q2Total.Name = "t_q2Total"
        Me.t_q2Total.ReadOnly = True
        Me.t_q2Total.Size = New System.Drawing.Size(94, 20)
        Me.t_q2Total.TabIndex = 104
        Me.t_q2Total.Text = "0"
        '
        't_q3Total
        '
        Me.t_q3Total.BackColor = System.Drawing.Color.White
        Me.t_q3Total.Location = New System.Drawing.Point(353, 129)
        Me.t_q3Total.Name = "t_q3Total"
        Me.t_q3Total.ReadOnly = True
        Me.t_q3Total.Size = New System.Drawing.Size(94, 20)
        Me.t_q3Total.TabIndex = 105
        Me.t_q3Total.Text = "0"
        '
        't_q4Total
        '
        Me.t_q4Total.BackColor = System.Drawing.Color.White
        Me.t_q4Total.Location = New System.Drawing.Point(353, 161)
        Me.t_q4Total.Name = "t_q4Total"
        Me.t_q4Total.ReadOnly = True
        Me.t_q4Total.Size = New System.Drawing.Size(94, 20)
        Me.t_q4Total.TabIndex = 106
        Me.t_q4Total.Text = "0"
        '
        't_totalCash
        '
        Me.t_totalCash.BackColor = System.Drawing.SystemColors.Info
        Me.t_totalCash.Location = New System.Drawing.Point(55, 202)
        Me.t_totalCash.Name = "t_totalCash"
        Me.t_totalCash.ReadOnly = True
        Me.t_totalCash.Size = New System.Drawing.Size(94, 20)
        Me.t_totalCash.TabIndex = 107
        Me.t_totalCash.Text = "0"
        '
        't_TotalTaxes
        '
        Me.t_TotalTaxes.BackColor = System.Drawing.SystemColors.Info
        Me.t_TotalTaxes.Location = New System.Drawing.Point(155, 202)
        Me.t_TotalTaxes.Name = "t_TotalTaxes"
        Me.t_TotalTaxes.ReadOnly = True
        Me.t_TotalTaxes.Size = New System.Drawing.Size(94, 20)
        Me.t_TotalTaxes.TabIndex = 108
        Me.t_TotalTaxes.Text = "0"
        '
        't_TotalSales
        '
        Me.t_TotalSales.BackColor = System.Drawing.SystemColors.Info
        Me.t_TotalSales.Location = New System.Drawing.Point(353, 202)
        Me.t_TotalSales.Name = "t_TotalSales"
        Me.t_TotalSales.ReadOnly = True
        Me.t_TotalSales.Size = New System.Drawing.Size(94, 20)
        Me.t_TotalSales.TabIndex = 109
        Me.t_TotalSales.Text = "0"
        '
        't_Q1RefundCash
        '
        Me.t_Q1RefundCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Q1RefundCash.Location = New System.Drawing.Point(254, 67)
        Me.t_Q1RefundCash.Name = "t_Q1RefundCash"
        Me.t_Q1RefundCash.ReadOnly = True
        Me.t_Q1RefundCash.Size = New System.Drawing.Size(94, 20)
        Me.t_Q1RefundCash.TabIndex = 110
        Me.t_Q1RefundCash.Text = "0"
        '
        't_AllTaxes
        '
        Me.t_AllTaxes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t_AllTaxes.Location = New System.Drawing.Point(389, 429)
        Me.t_AllTaxes.Name = "t_AllTaxes"
        Me.t_AllTaxes.ReadOnly = True
        Me.t_AllTaxes.Size = New System.Drawing.Size(110, 20)
        Me.t_AllTaxes.TabIndex = 120
        '
        't_AllCash
        '
        Me.t_AllCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.t_AllCash.Location = New System.Drawing.Point(261, 429)
        Me.t_AllCash.Name = "t_AllCash"
        Me.t_AllCash.ReadOnly = True
        Me.t_AllCash.Size = New System.Drawing.Size(110, 20)
        Me.t_AllCash.TabIndex = 119
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 413)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(212, 51)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Totals for all combined years, prior to any deductions."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(257, 404)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 22)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "Cash + Taxes"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(385, 404)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 22)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "Taxes"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(202, 455)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(358, 51)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "You have a total of # clients who owe the company #"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label12.Visible = False
        '
        't_q4_profits
        '
        Me.t_q4_profits.BackColor = System.Drawing.Color.White
        Me.t_q4_profits.Location = New System.Drawing.Point(553, 160)
        Me.t_q4_profits.Name = "t_q4_profits"
        Me.t_q4_profits.ReadOnly = True
        Me.t_q4_profits.Size = New System.Drawing.Size(94, 20)
        Me.t_q4_profits.TabIndex = 134
        Me.t_q4_profits.Text = "0"
        '
        't_q3_profits
        '
        Me.t_q3_profits.BackColor = System.Drawing.Color.White
        Me.t_q3_profits.Location = New System.Drawing.Point(553, 128)
        Me.t_q3_profits.Name = "t_q3_profits"
        Me.t_q3_profits.ReadOnly = True
        Me.t_q3_profits.Size = New System.Drawing.Size(94, 20)
        Me.t_q3_profits.TabIndex = 133
        Me.t_q3_profits.Text = "0"
        '
        't_q2_profits
        '
        Me.t_q2_profits.BackColor = System.Drawing.Color.White
        Me.t_q2_profits.Location = New System.Drawing.Point(553, 96)
        Me.t_q2_profits.Name = "t_q2_profits"
        Me.t_q2_profits.ReadOnly = True
        Me.t_q2_profits.Size = New System.Drawing.Size(94, 20)
        Me.t_q2_profits.TabIndex = 132
        Me.t_q2_profits.Text = "0"
        '
        't_q1_profits
        '
        Me.t_q1_profits.BackColor = System.Drawing.Color.White
        Me.t_q1_profits.Location = New System.Drawing.Point(553, 67)
        Me.t_q1_profits.Name = "t_q1_profits"
        Me.t_q1_profits.ReadOnly = True
        Me.t_q1_profits.Size = New System.Drawing.Size(94, 20)
        Me.t_q1_profits.TabIndex = 131
        Me.t_q1_profits.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(552, 42)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(54, 22)
        Me.Label16.TabIndex = 130
        Me.Label16.Text = "Profits"
        '
        't_TotalProfits
        '
        Me.t_TotalProfits.BackColor = System.Drawing.SystemColors.Info
        Me.t_TotalProfits.Location = New System.Drawing.Point(553, 202)
        Me.t_TotalProfits.Name = "t_TotalProfits"
        Me.t_TotalProfits.ReadOnly = True
        Me.t_TotalProfits.Size = New System.Drawing.Size(94, 20)
        Me.t_TotalProfits.TabIndex = 135
        Me.t_TotalProfits.Text = "0"
        '
        't_Q2RefundCash
        '
        Me.t_Q2RefundCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Q2RefundCash.Location = New System.Drawing.Point(254, 96)
        Me.t_Q2RefundCash.Name = "t_Q2RefundCash"
        Me.t_Q2RefundCash.ReadOnly = True
        Me.t_Q2RefundCash.Size = New System.Drawing.Size(94, 20)
        Me.t_Q2RefundCash.TabIndex = 136
        Me.t_Q2RefundCash.Text = "0"
        '
        't_Q3RefundCash
        '
        Me.t_Q3RefundCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Q3RefundCash.Location = New System.Drawing.Point(254, 128)
        Me.t_Q3RefundCash.Name = "t_Q3RefundCash"
        Me.t_Q3RefundCash.ReadOnly = True
        Me.t_Q3RefundCash.Size = New System.Drawing.Size(94, 20)
        Me.t_Q3RefundCash.TabIndex = 137
        Me.t_Q3RefundCash.Text = "0"
        '
        't_Q4RefundCash
        '
        Me.t_Q4RefundCash.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.t_Q4RefundCash.Location = New System.Drawing.Point(254, 160)
        Me.t_Q4RefundCash.Name = "t_Q4RefundCash"
        Me.t_Q4RefundCash.ReadOnly = True
        Me.t_Q4RefundCash.Size = New System.Drawing.Size(94, 20)
        Me.t_Q4RefundCash.TabIndex = 138
        Me.t_Q4RefundCash.Text = "0"
        '
        't_TotalRefunds
        '
        Me.t_TotalRefunds.BackColor = System.Drawing.SystemColors.Info
        Me.t_TotalRefunds.Location = New System.Drawing.Point(253, 202)
        Me.t_TotalRefunds.Name = "t_TotalRefunds"
        Me.t_TotalRefunds.ReadOnly = True
        Me.t_TotalRefunds.Size = New System.Drawing.Size(94, 20)
        Me.t_TotalRefunds.TabIndex = 142
        Me.t_TotalRefunds.Text = "0"
        '
        't_tot_AddExp
        '
        Me.t_tot_AddExp.BackColor = System.Drawing.SystemColors.Info
        Me.t_tot_AddExp.Location = New System.Drawing.Point(453, 202)
        Me.t_tot_AddExp.Name = "t_tot_AddExp"
        Me.t_tot_AddExp.ReadOnly = True
        Me.t_tot_AddExp.Size = New System.Drawing.Size(94, 20)
        Me.t_tot_AddExp.TabIndex = 149
        Me.t_tot_AddExp.Text = "0"
        '
        't_q4_AddExp
        '
        Me.t_q4_AddExp.BackColor = System.Drawing.Color.White
        Me.t_q4_AddExp.Location = New System.Drawing.Point(453, 160)
        Me.t_q4_AddExp.Name = "t_q4_AddExp"
        Me.t_q4_AddExp.ReadOnly = True
        Me.t_q4_AddExp.Size = New System.Drawing.Size(94, 20)
        Me.t_q4_AddExp.TabIndex = 148
        Me.t_q4_AddExp.Text = "0"
        '
        't_q3_AddExp
        '
        Me.t_q3_AddExp.BackColor = System.Drawing.Color.White
        Me.t_q3_AddExp.Location = New System.Drawing.Point(453, 128)
        Me.t_q3_AddExp.Name = "t_q3_AddExp"
        Me.t_q3_AddExp.ReadOnly = True
        Me.t_q3_AddExp.Size = New System.Drawing.Size(94, 20)
        Me.t_q3_AddExp.TabIndex = 147
        Me.t_q3_AddExp.Text = "0"
        '
        't_q2_AddExp
        '
        Me.t_q2_AddExp.BackColor = System.Drawing.Color.White
        Me.t_q2_AddExp.Location = New System.Drawing.Point(453, 96)
        Me.t_q2_AddExp.Name = "t_q2_AddExp"
        Me.t_q2_AddExp.ReadOnly = True
        Me.t_q2_AddExp.Size = New System.Drawing.Size(94, 20)
        Me.t_q2_AddExp.TabIndex = 146
        Me.t_q2_AddExp.Text = "0"
        '
        't_q1_AddExp
        '
        Me.t_q1_AddExp.BackColor = System.Drawing.Color.White
        Me.t_q1_AddExp.Location = New System.Drawing.Point(453, 67)
        Me.t_q1_AddExp.Name = "t_q1_AddExp"
        Me.t_q1_AddExp.ReadOnly = True
        Me.t_q1_AddExp.Size = New System.Drawing.Size(94, 20)
        Me.t_q1_AddExp.TabIndex = 145
        Me.t_q1_AddExp.Text = "0"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(450, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 44)
        Me.Label17.TabIndex = 144
        Me.Label17.Text = "All Expenses"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.b_Edit)
        Me.GroupBox1.Controls.Add(Me.b_remove)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.l_expense)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.t_ExpDesc)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.b_ok)
        Me.GroupBox1.Controls.Add(Me.t_AddExp)
        Me.GroupBox1.Controls.Add(Me.r_q4)
        Me.GroupBox1.Controls.Add(Me.r_q3)
        Me.GroupBox1.Controls.Add(Me.r_q2)
        Me.GroupBox1.Controls.Add(Me.r_q1)
        Me.GroupBox1.Controls.Add(Me.ListBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(660, 169)
        Me.GroupBox1.TabIndex = 150
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Manage Additional Expenses (Deductable expenses only)"
        '
        'b_Edit
        '
        Me.b_Edit.Location = New System.Drawing.Point(598, 95)
        Me.b_Edit.Name = "b_Edit"
        Me.b_Edit.Size = New System.Drawing.Size(56, 23)
        Me.b_Edit.TabIndex = 15
        Me.b_Edit.Text = "Edit"
        Me.b_Edit.UseVisualStyleBackColor = True
        Me.b_Edit.Visible = False
        '
        'b_remove
        '
        Me.b_remove.Location = New System.Drawing.Point(598, 131)
        Me.b_remove.Name = "b_remove"
        Me.b_remove.Size = New System.Drawing.Size(56, 23)
        Me.b_remove.TabIndex = 13
        Me.b_remove.Text = "Remove"
        Me.b_remove.UseVisualStyleBackColor = True
        Me.b_remove.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(247, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 102)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Example: If you want to list an electric bill as an expense, you would simply add" & _
            " the dollar amount and describe it."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(426, 15)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(123, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "View all stored expenses"
        '
        'l_expense
        '
        Me.l_expense.FormattingEnabled = True
        Me.l_expense.Location = New System.Drawing.Point(429, 32)
        Me.l_expense.Name = "l_expense"
        Me.l_expense.ScrollAlwaysVisible = True
        Me.l_expense.Size = New System.Drawing.Size(163, 121)
        Me.l_expense.Sorted = True
        Me.l_expense.TabIndex = 9
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(81, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Describe it"
        '
        't_ExpDesc
        '
        Me.t_ExpDesc.Location = New System.Drawing.Point(84, 98)
        Me.t_ExpDesc.MaxLength = 20
        Me.t_ExpDesc.Name = "t_ExpDesc"
        Me.t_ExpDesc.Size = New System.Drawing.Size(150, 20)
        Me.t_ExpDesc.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(81, 32)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(70, 13)
        Me.Label18.TabIndex = 6
        Me.Label18.Text = "Add Expense"
        '
        'b_ok
        '
        Me.b_ok.Location = New System.Drawing.Point(180, 130)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(54, 23)
        Me.b_ok.TabIndex = 5
        Me.b_ok.Text = "OK"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        't_AddExp
        '
        Me.t_AddExp.Location = New System.Drawing.Point(84, 48)
        Me.t_AddExp.Name = "t_AddExp"
        Me.t_AddExp.Size = New System.Drawing.Size(79, 20)
        Me.t_AddExp.TabIndex = 4
        '
        'r_q4
        '
        Me.r_q4.AutoSize = True
        Me.r_q4.Location = New System.Drawing.Point(17, 101)
        Me.r_q4.Name = "r_q4"
        Me.r_q4.Size = New System.Drawing.Size(39, 17)
        Me.r_q4.TabIndex = 3
        Me.r_q4.TabStop = True
        Me.r_q4.Text = "Q4"
        Me.r_q4.UseVisualStyleBackColor = True
        '
        'r_q3
        '
        Me.r_q3.AutoSize = True
        Me.r_q3.Location = New System.Drawing.Point(17, 78)
        Me.r_q3.Name = "r_q3"
        Me.r_q3.Size = New System.Drawing.Size(39, 17)
        Me.r_q3.TabIndex = 2
        Me.r_q3.TabStop = True
        Me.r_q3.Text = "Q3"
        Me.r_q3.UseVisualStyleBackColor = True
        '
        'r_q2
        '
        Me.r_q2.AutoSize = True
        Me.r_q2.Location = New System.Drawing.Point(17, 55)
        Me.r_q2.Name = "r_q2"
        Me.r_q2.Size = New System.Drawing.Size(39, 17)
        Me.r_q2.TabIndex = 1
        Me.r_q2.TabStop = True
        Me.r_q2.Text = "Q2"
        Me.r_q2.UseVisualStyleBackColor = True
        '
        'r_q1
        '
        Me.r_q1.AutoSize = True
        Me.r_q1.Location = New System.Drawing.Point(17, 32)
        Me.r_q1.Name = "r_q1"
        Me.r_q1.Size = New System.Drawing.Size(39, 17)
        Me.r_q1.TabIndex = 0
        Me.r_q1.TabStop = True
        Me.r_q1.Text = "Q1"
        Me.r_q1.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(429, 32)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(163, 121)
        Me.ListBox1.TabIndex = 14
        '
        'Info
        '
        Me.Info.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusText})
        Me.Info.Location = New System.Drawing.Point(0, 514)
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(686, 22)
        Me.Info.TabIndex = 151
        '
        'StatusText
        '
        Me.StatusText.Name = "StatusText"
        Me.StatusText.Size = New System.Drawing.Size(111, 17)
        Me.StatusText.Text = "ToolStripStatusLabel1"
        '
        'BusinessRevenue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(686, 536)
        Me.ControlBox = False
        Me.Controls.Add(Me.Info)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.t_tot_AddExp)
        Me.Controls.Add(Me.t_q4_AddExp)
        Me.Controls.Add(Me.t_q3_AddExp)
        Me.Controls.Add(Me.t_q2_AddExp)
        Me.Controls.Add(Me.t_q1_AddExp)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.t_TotalRefunds)
        Me.Controls.Add(Me.t_Q4RefundCash)
        Me.Controls.Add(Me.t_Q3RefundCash)
        Me.Controls.Add(Me.t_Q2RefundCash)
        Me.Controls.Add(Me.t_TotalProfits)
        Me.Controls.Add(Me.t_q4_profits)
        Me.Controls.Add(Me.t_q3_profits)
        Me.Controls.Add(Me.t_q2_profits)
        Me.Controls.Add(Me.t_q1_profits)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.t_AllTaxes)
        Me.Controls.Add(Me.t_AllCash)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t_Q1RefundCash)
        Me.Controls.Add(Me.t_TotalSales)
        Me.Controls.Add(Me.t_TotalTaxes)
        Me.Controls.Add(Me.t_totalCash)
        Me.Controls.Add(Me.t_q4Total)
        Me.Controls.Add(Me.t_q3Total)
        Me.Controls.Add(Me.t_q2Total)
        Me.Controls.Add(Me.t_q1Total)
        Me.Controls.Add(Me.t_q4Taxes)
        Me.Controls.Add(Me.t_q3Taxes)
        Me.Controls.Add(Me.t_q2Taxes)
        Me.Controls.Add(Me.t_q1Taxes)
        Me.Controls.Add(Me.t_q4Cash)
        Me.Controls.Add(Me.t_q3Cash)
        Me.Controls.Add(Me.t_q2Cash)
        Me.Controls.Add(Me.t_q1Cash)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.b_graphs)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.l_quarteryear)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.b_exit)
        Me.Name = "BusinessRevenue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Viewing your business revenue"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Info.ResumeLayout(False)
        Me.Info.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents l_quarteryear As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents b_graphs As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents t_q1Cash As System.Windows.Forms.TextBox
    Friend WithEvents t_q2Cash As System.Windows.Forms.TextBox
    Friend WithEvents t_q3Cash As System.Windows.Forms.TextBox
    Friend WithEvents t_q4Cash As System.Windows.Forms.TextBox
    Friend WithEvents t_q1Taxes As System.Windows.Forms.TextBox
    Friend WithEvents t_q2Taxes As System.Windows.Forms.TextBox
    Friend WithEvents t_q3Taxes As System.Windows.Forms.TextBox
    Friend WithEvents t_q4Taxes As System.Windows.Forms.TextBox
    Friend WithEvents t_q1Total As System.Windows.Forms.TextBox
    Friend WithEvents t_q2Total As System.Windows.Forms.TextBox
    Friend WithEvents t_q3Total As System.Windows.Forms.TextBox
    Friend WithEvents t_q4Total As System.Windows.Forms.TextBox
    Friend WithEvents t_totalCash As System.Windows.Forms.TextBox
    Friend WithEvents t_TotalTaxes As System.Windows.Forms.TextBox
    Friend WithEvents t_TotalSales As System.Windows.Forms.TextBox
    Friend WithEvents t_Q1RefundCash As System.Windows.Forms.TextBox
    Friend WithEvents t_AllTaxes As System.Windows.Forms.TextBox
    Friend WithEvents t_AllCash As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents t_q4_profits As System.Windows.Forms.TextBox
    Friend WithEvents t_q3_profits As System.Windows.Forms.TextBox
    Friend WithEvents t_q2_profits As System.Windows.Forms.TextBox
    Friend WithEvents t_q1_profits As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents t_TotalProfits As System.Windows.Forms.TextBox
    Friend WithEvents t_Q2RefundCash As System.Windows.Forms.TextBox
    Friend WithEvents t_Q3RefundCash As System.Windows.Forms.TextBox
    Friend WithEvents t_Q4RefundCash As System.Windows.Forms.TextBox
    Friend WithEvents t_TotalRefunds As System.Windows.Forms.TextBox
    Friend WithEvents t_tot_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents t_q4_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents t_q3_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents t_q2_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents t_q1_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents r_q4 As System.Windows.Forms.RadioButton
    Friend WithEvents r_q3 As System.Windows.Forms.RadioButton
    Friend WithEvents r_q2 As System.Windows.Forms.RadioButton
    Friend WithEvents r_q1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents t_ExpDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents t_AddExp As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents l_expense As System.Windows.Forms.ListBox
    Friend WithEvents Info As System.Windows.Forms.StatusStrip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents b_remove As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents b_Edit As System.Windows.Forms.Button
    Friend WithEvents StatusText As System.Windows.Forms.ToolStripStatusLabel
End Class
