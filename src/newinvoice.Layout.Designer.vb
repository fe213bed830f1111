Partial Class newinvoice
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码"

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(newinvoice))
        Me.p_logo = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.l_from3 = New System.Windows.Forms.Label
        Me.l_from2 = New System.Windows.Forms.Label
        Me.l_from1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.l_to3 = New System.Windows.Forms.Label
        Me.l_to2 = New System.Windows.Forms.Label
        Me.l_to1 = New System.Windows.Forms.Label
        Me.l_from = New System.Windows.Forms.Label
        Me.l_to = New System.Windows.Forms.Label
        Me.b_print = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.l_option1 = New System.Windows.Forms.Label
        Me.l_option2 = New System.Windows.Forms.Label
        Me.l_option3 = New System.Windows.Forms.Label
        Me.l_option4 = New System.Windows.Forms.Label
        Me.t_date = New System.Windows.Forms.TextBox
        Me.t_invoice = New System.Windows.Forms.TextBox
        Me.t_po = New System.Windows.Forms.TextBox
        Me.t_terms = New System.Windows.Forms.TextBox
        Me.t_user = New System.Windows.Forms.TextBox
        Me.t_option2 = New System.Windows.Forms.TextBox
        Me.t_option3 = New System.Windows.Forms.TextBox
        Me.t_option4 = New System.Windows.Forms.TextBox
        Me.l_change_them = New System.Windows.Forms.Label
        Me.qp = New System.Windows.Forms.Panel
        Me.l_q9 = New System.Windows.Forms.Label
        Me.l_q8 = New System.Windows.Forms.Label
        Me.l_q7 = New System.Windows.Forms.Label
        Me.l_q6 = New System.Windows.Forms.Label
        Me.l_q5 = New System.Windows.Forms.Label
        Me.l_q4 = New System.Windows.Forms.Label
        Me.l_q3 = New System.Windows.Forms.Label
        Me.l_q2 = New System.Windows.Forms.Label
        Me.l_q1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.dp = New System.Windows.Forms.Panel
        Me.l_d9 = New System.Windows.Forms.Label
        Me.l_d8 = New System.Windows.Forms.Label
        Me.l_d7 = New System.Windows.Forms.Label
        Me.l_d6 = New System.Windows.Forms.Label
        Me.l_d5 = New System.Windows.Forms.Label
        Me.l_d4 = New System.Windows.Forms.Label
        Me.l_d3 = New System.Windows.Forms.Label
        Me.l_d2 = New System.Windows.Forms.Label
        Me.l_d1 = New System.Windows.Forms.Label
        Me.pp = New System.Windows.Forms.Panel
        Me.l_p9 = New System.Windows.Forms.Label
        Me.l_p8 = New System.Windows.Forms.Label
        Me.l_p7 = New System.Windows.Forms.Label
        Me.l_p6 = New System.Windows.Forms.Label
        Me.l_p5 = New System.Windows.Forms.Label
        Me.l_p4 = New System.Windows.Forms.Label
        Me.l_p2 = New System.Windows.Forms.Label
        Me.l_p3 = New System.Windows.Forms.Label
        Me.l_p1 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.tap = New System.Windows.Forms.Panel
        Me.l_t9 = New System.Windows.Forms.Label
        Me.l_t8 = New System.Windows.Forms.Label
        Me.l_t7 = New System.Windows.Forms.Label
        Me.l_t6 = New System.Windows.Forms.Label
        Me.l_t5 = New System.Windows.Forms.Label
        Me.l_t4 = New System.Windows.Forms.Label
        Me.l_t3 = New System.Windows.Forms.Label
        Me.l_t2 = New System.Windows.Forms.Label
        Me.l_t1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.topp = New System.Windows.Forms.Panel
        Me.l_total9 = New System.Windows.Forms.Label
        Me.l_total8 = New System.Windows.Forms.Label
        Me.l_total7 = New System.Windows.Forms.Label
        Me.l_total6 = New System.Windows.Forms.Label
        Me.l_total5 = New System.Windows.Forms.Label
        Me.l_total4 = New System.Windows.Forms.Label
        Me.l_total3 = New System.Windows.Forms.Label
        Me.l_total2 = New System.Windows.Forms.Label
        Me.l_total1 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.PrintInvoice = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.b_email = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_help = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_num1 = New System.Windows.Forms.Label
        Me.p_itemnum = New System.Windows.Forms.Panel
        Me.l_num9 = New System.Windows.Forms.Label
        Me.l_num8 = New System.Windows.Forms.Label
        Me.l_num7 = New System.Windows.Forms.Label
        Me.l_num6 = New System.Windows.Forms.Label
        Me.l_num5 = New System.Windows.Forms.Label
        Me.l_num4 = New System.Windows.Forms.Label
        Me.l_num3 = New System.Windows.Forms.Label
        Me.l_num2 = New System.Windows.Forms.Label
        Me.b_SaveOnly = New System.Windows.Forms.Button
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.qp.SuspendLayout()
        Me.dp.SuspendLayout()
        Me.pp.SuspendLayout()
        Me.tap.SuspendLayout()
        Me.topp.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.p_itemnum.SuspendLayout()
        Me.SuspendLayout()
        '
        'p_logo
        '
        Me.p_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_logo.Image = CType(resources.GetObject("p_logo.Image"), System.Drawing.Image)
        Me.p_logo.InitialImage = Nothing
        Me.p_logo.Location = New System.Drawing.Point(17, 5)
        Me.p_logo.Name = "p_logo"
        Me.p_logo.Size = New System.Drawing.Size(150, 150)
        Me.p_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.p_logo.TabIndex = 38
        Me.p_logo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.l_from3)
        Me.Panel1.Controls.Add(Me.l_from2)
        Me.Panel1.Controls.Add(Me.l_from1)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Panel1.Location = New System.Drawing.Point(173, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(280, 119)
        Me.Panel1.TabIndex = 39
        '
        'l_from3
        '
        Me.l_from3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from3.Location = New System.Drawing.Point(12, 72)
        Me.l_from3.Name = "l_from3"
        Me.l_from3.Size = New System.Drawing.Size(250, 26)
        Me.l_from3.TabIndex = 43
        '
        'l_from2
        '
        Me.l_from2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from2.Location = New System.Drawing.Point(12, 41)
        Me.l_from2.Name = "l_from2"
        Me.l_from2.Size = New System.Drawing.Size(250, 26)
        Me.l_from2.TabIndex = 43
        '
        'l_from1
        '
        Me.l_from1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from1.Location = New System.Drawing.Point(12, 10)
        Me.l_from1.Name = "l_from1"
        Me.l_from1.Size = New System.Drawing.Size(250, 26)
        Me.l_from1.TabIndex = 43
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.l_to3)
        Me.Panel2.Controls.Add(Me.l_to2)
        Me.Panel2.Controls.Add(Me.l_to1)
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Panel2.Location = New System.Drawing.Point(472, 28)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(303, 119)
        Me.Panel2.TabIndex = 40
        '
        'l_to3
        '
        Me.l_to3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to3.Location = New System.Drawing.Point(14, 72)
        Me.l_to3.Name = "l_to3"
        Me.l_to3.Size = New System.Drawing.Size(277, 26)
        Me.l_to3.TabIndex = 46
        '
        'l_to2
        '
        Me.l_to2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to2.Location = New System.Drawing.Point(14, 41)
        Me.l_to2.Name = "l_to2"
        Me.l_to2.Size = New System.Drawing.Size(277, 26)
        Me.l_to2.TabIndex = 45
        '
        'l_to1
        '
        Me.l_to1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to1.Location = New System.Drawing.Point(14, 10)
        Me.l_to1.Name = "l_to1"
        Me.l_to1.Size = New System.Drawing.Size(277, 26)
        Me.l_to1.TabIndex = 44
        '
        'l_from
        '
        Me.l_from.AutoSize = True
        Me.l_from.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from.Location = New System.Drawing.Point(169, 6)
        Me.l_from.Name = "l_from"
        Me.l_from.Size = New System.Drawing.Size(82, 22)
        Me.l_from.TabIndex = 41
        Me.l_from.Text = "Ship from:"
        '
        'l_to
        '
        Me.l_to.AutoSize = True
        Me.l_to.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to.Location = New System.Drawing.Point(468, 6)
        Me.l_to.Name = "l_to"
        Me.l_to.Size = New System.Drawing.Size(62, 22)
        Me.l_to.TabIndex = 42
        Me.l_to.Text = "Ship to:"
        '
        'b_print
        '
        Me.b_print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_print.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_print.Location = New System.Drawing.Point(327, 559)
        Me.b_print.Name = "b_print"
        Me.b_print.Size = New System.Drawing.Size(146, 27)
        Me.b_print.TabIndex = 7
        Me.b_print.Text = "Save and print"
        Me.b_print.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.LightGray
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 181)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 22)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.LightGray
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(112, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 22)
        Me.Label4.TabIndex = 45
        Me.Label4.Text = "Invoice #"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.LightGray
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(206, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 22)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "P.O. #"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.LightGray
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(300, 181)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 22)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "Terms"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_option1
        '
        Me.l_option1.BackColor = System.Drawing.Color.LightGray
        Me.l_option1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_option1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option1.Location = New System.Drawing.Point(387, 181)
        Me.l_option1.Name = "l_option1"
        Me.l_option1.Size = New System.Drawing.Size(99, 22)
        Me.l_option1.TabIndex = 54
        Me.l_option1.Text = "User"
        Me.l_option1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_option2
        '
        Me.l_option2.BackColor = System.Drawing.Color.LightGray
        Me.l_option2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_option2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option2.Location = New System.Drawing.Point(492, 181)
        Me.l_option2.Name = "l_option2"
        Me.l_option2.Size = New System.Drawing.Size(85, 22)
        Me.l_option2.TabIndex = 53
        Me.l_option2.Text = "Optional"
        Me.l_option2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_option3
        '
        Me.l_option3.BackColor = System.Drawing.Color.LightGray
        Me.l_option3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_option3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option3.Location = New System.Drawing.Point(583, 181)
        Me.l_option3.Name = "l_option3"
        Me.l_option3.Size = New System.Drawing.Size(81, 22)
        Me.l_option3.TabIndex = 53
        Me.l_option3.Text = "Optional"
        Me.l_option3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_option4
        '
        Me.l_option4.BackColor = System.Drawing.Color.LightGray
        Me.l_option4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_option4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option4.Location = New System.Drawing.Point(670, 181)
        Me.l_option4.Name = "l_option4"
        Me.l_option4.Size = New System.Drawing.Size(105, 22)
        Me.l_option4.TabIndex = 52
        Me.l_option4.Text = "Optional"
        Me.l_option4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_date
        '
        Me.t_date.BackColor = System.Drawing.Color.White
        Me.t_date.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_date.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_date.Location = New System.Drawing.Point(17, 206)
        Me.t_date.Name = "t_date"
        Me.t_date.ReadOnly = True
        Me.t_date.Size = New System.Drawing.Size(89, 29)
        Me.t_date.TabIndex = 9
        Me.t_date.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_invoice
        '
        Me.t_invoice.BackColor = System.Drawing.Color.White
        Me.t_invoice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_invoice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_invoice.Location = New System.Drawing.Point(112, 206)
        Me.t_invoice.Name = "t_invoice"
        Me.t_invoice.ReadOnly = True
        Me.t_invoice.Size = New System.Drawing.Size(88, 29)
        Me.t_invoice.TabIndex = 10
        Me.t_invoice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_po
        '
        Me.t_po.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_po.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.t_po.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_po.Location = New System.Drawing.Point(206, 206)
        Me.t_po.Name = "t_po"
        Me.t_po.Size = New System.Drawing.Size(88, 29)
        Me.t_po.TabIndex = 0
        Me.t_po.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_terms
        '
        Me.t_terms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_terms.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_terms.Location = New System.Drawing.Point(300, 206)
        Me.t_terms.Name = "t_terms"
        Me.t_terms.Size = New System.Drawing.Size(81, 29)
        Me.t_terms.TabIndex = 1
        Me.t_terms.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_user
        '
        Me.t_user.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_user.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_user.Location = New System.Drawing.Point(387, 206)
        Me.t_user.Name = "t_user"
        Me.t_user.Size = New System.Drawing.Size(99, 29)
        Me.t_user.TabIndex = 2
        Me.t_user.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_option2
        '
        Me.t_option2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_option2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_option2.Location = New System.Drawing.Point(492, 206)
        Me.t_option2.Name = "t_option2"
        Me.t_option2.Size = New System.Drawing.Size(85, 29)
        Me.t_option2.TabIndex = 3
        Me.t_option2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_option3
        '
        Me.t_option3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_option3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_option3.Location = New System.Drawing.Point(583, 206)
        Me.t_option3.Name = "t_option3"
        Me.t_option3.Size = New System.Drawing.Size(81, 29)
        Me.t_option3.TabIndex = 4
        Me.t_option3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        't_option4
        '
        Me.t_option4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_option4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_option4.Location = New System.Drawing.Point(670, 206)
        Me.t_option4.Name = "t_option4"
        Me.t_option4.Size = New System.Drawing.Size(105, 29)
        Me.t_option4.TabIndex = 5
        Me.t_option4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'l_change_them
        '
        Me.l_change_them.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_change_them.Location = New System.Drawing.Point(497, 162)
        Me.l_change_them.Name = "l_change_them"
        Me.l_change_them.Size = New System.Drawing.Size(268, 19)
        Me.l_change_them.TabIndex = 60
        Me.l_change_them.Text = "|----------- Double-click to edit -----------|"
        Me.l_change_them.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'qp
        '
        Me.qp.BackColor = System.Drawing.Color.White
        Me.qp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.qp.Controls.Add(Me.l_q9)
        Me.qp.Controls.Add(Me.l_q8)
        Me.qp.Controls.Add(Me.l_q7)
        Me.qp.Controls.Add(Me.l_q6)
        Me.qp.Controls.Add(Me.l_q5)
        Me.qp.Controls.Add(Me.l_q4)
        Me.qp.Controls.Add(Me.l_q3)
        Me.qp.Controls.Add(Me.l_q2)
        Me.qp.Controls.Add(Me.l_q1)
        Me.qp.Controls.Add(Me.Label5)
        Me.qp.Controls.Add(Me.TextBox1)
        Me.qp.Location = New System.Drawing.Point(17, 241)
        Me.qp.Name = "qp"
        Me.qp.Size = New System.Drawing.Size(89, 302)
        Me.qp.TabIndex = 61
        '
        'l_q9
        '
        Me.l_q9.BackColor = System.Drawing.SystemColors.Info
        Me.l_q9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q9.Location = New System.Drawing.Point(-1, 271)
        Me.l_q9.Name = "l_q9"
        Me.l_q9.Size = New System.Drawing.Size(89, 22)
        Me.l_q9.TabIndex = 65
        Me.l_q9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q8
        '
        Me.l_q8.BackColor = System.Drawing.SystemColors.Info
        Me.l_q8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q8.Location = New System.Drawing.Point(-1, 241)
        Me.l_q8.Name = "l_q8"
        Me.l_q8.Size = New System.Drawing.Size(89, 22)
        Me.l_q8.TabIndex = 65
        Me.l_q8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q7
        '
        Me.l_q7.BackColor = System.Drawing.SystemColors.Info
        Me.l_q7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q7.Location = New System.Drawing.Point(-1, 211)
        Me.l_q7.Name = "l_q7"
        Me.l_q7.Size = New System.Drawing.Size(89, 22)
        Me.l_q7.TabIndex = 65
        Me.l_q7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q6
        '
        Me.l_q6.BackColor = System.Drawing.SystemColors.Info
        Me.l_q6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q6.Location = New System.Drawing.Point(-1, 181)
        Me.l_q6.Name = "l_q6"
        Me.l_q6.Size = New System.Drawing.Size(89, 22)
        Me.l_q6.TabIndex = 65
        Me.l_q6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q5
        '
        Me.l_q5.BackColor = System.Drawing.SystemColors.Info
        Me.l_q5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q5.Location = New System.Drawing.Point(-1, 151)
        Me.l_q5.Name = "l_q5"
        Me.l_q5.Size = New System.Drawing.Size(89, 22)
        Me.l_q5.TabIndex = 65
        Me.l_q5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q4
        '
        Me.l_q4.BackColor = System.Drawing.SystemColors.Info
        Me.l_q4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q4.Location = New System.Drawing.Point(-1, 121)
        Me.l_q4.Name = "l_q4"
        Me.l_q4.Size = New System.Drawing.Size(89, 22)
        Me.l_q4.TabIndex = 65
        Me.l_q4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q3
        '
        Me.l_q3.BackColor = System.Drawing.SystemColors.Info
        Me.l_q3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q3.Location = New System.Drawing.Point(-1, 91)
        Me.l_q3.Name = "l_q3"
        Me.l_q3.Size = New System.Drawing.Size(89, 22)
        Me.l_q3.TabIndex = 65
        Me.l_q3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q2
        '
        Me.l_q2.BackColor = System.Drawing.SystemColors.Info
        Me.l_q2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q2.Location = New System.Drawing.Point(-1, 61)
        Me.l_q2.Name = "l_q2"
        Me.l_q2.Size = New System.Drawing.Size(89, 22)
        Me.l_q2.TabIndex = 64
        Me.l_q2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_q1
        '
        Me.l_q1.BackColor = System.Drawing.SystemColors.Info
        Me.l_q1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_q1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_q1.Location = New System.Drawing.Point(-1, 31)
        Me.l_q1.Name = "l_q1"
        Me.l_q1.Size = New System.Drawing.Size(89, 22)
        Me.l_q1.TabIndex = 63
        Me.l_q1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 22)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "Quantity"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(3, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(90, 22)
        Me.TextBox1.TabIndex = 53
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(-1, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(280, 22)
        Me.Label8.TabIndex = 62
        Me.Label8.Text = "Description"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dp
        '
        Me.dp.BackColor = System.Drawing.Color.White
        Me.dp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dp.Controls.Add(Me.l_d9)
        Me.dp.Controls.Add(Me.l_d8)
        Me.dp.Controls.Add(Me.l_d7)
        Me.dp.Controls.Add(Me.l_d6)
        Me.dp.Controls.Add(Me.l_d5)
        Me.dp.Controls.Add(Me.l_d4)
        Me.dp.Controls.Add(Me.l_d3)
        Me.dp.Controls.Add(Me.l_d2)
        Me.dp.Controls.Add(Me.l_d1)
        Me.dp.Controls.Add(Me.Label8)
        Me.dp.Location = New System.Drawing.Point(206, 241)
        Me.dp.Name = "dp"
        Me.dp.Size = New System.Drawing.Size(280, 302)
        Me.dp.TabIndex = 63
        '
        'l_d9
        '
        Me.l_d9.BackColor = System.Drawing.SystemColors.Info
        Me.l_d9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d9.Location = New System.Drawing.Point(-1, 272)
        Me.l_d9.Name = "l_d9"
        Me.l_d9.Size = New System.Drawing.Size(280, 21)
        Me.l_d9.TabIndex = 66
        Me.l_d9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d8
        '
        Me.l_d8.BackColor = System.Drawing.SystemColors.Info
        Me.l_d8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d8.Location = New System.Drawing.Point(-1, 241)
        Me.l_d8.Name = "l_d8"
        Me.l_d8.Size = New System.Drawing.Size(280, 22)
        Me.l_d8.TabIndex = 66
        Me.l_d8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d7
        '
        Me.l_d7.BackColor = System.Drawing.SystemColors.Info
        Me.l_d7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d7.Location = New System.Drawing.Point(-1, 211)
        Me.l_d7.Name = "l_d7"
        Me.l_d7.Size = New System.Drawing.Size(280, 22)
        Me.l_d7.TabIndex = 66
        Me.l_d7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d6
        '
        Me.l_d6.BackColor = System.Drawing.SystemColors.Info
        Me.l_d6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d6.Location = New System.Drawing.Point(-1, 181)
        Me.l_d6.Name = "l_d6"
        Me.l_d6.Size = New System.Drawing.Size(280, 22)
        Me.l_d6.TabIndex = 66
        Me.l_d6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d5
        '
        Me.l_d5.BackColor = System.Drawing.SystemColors.Info
        Me.l_d5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d5.Location = New System.Drawing.Point(-1, 151)
        Me.l_d5.Name = "l_d5"
        Me.l_d5.Size = New System.Drawing.Size(280, 22)
        Me.l_d5.TabIndex = 66
        Me.l_d5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d4
        '
        Me.l_d4.BackColor = System.Drawing.SystemColors.Info
        Me.l_d4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d4.Location = New System.Drawing.Point(-1, 121)
        Me.l_d4.Name = "l_d4"
        Me.l_d4.Size = New System.Drawing.Size(280, 22)
        Me.l_d4.TabIndex = 66
        Me.l_d4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d3
        '
        Me.l_d3.BackColor = System.Drawing.SystemColors.Info
        Me.l_d3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d3.Location = New System.Drawing.Point(-1, 91)
        Me.l_d3.Name = "l_d3"
        Me.l_d3.Size = New System.Drawing.Size(280, 22)
        Me.l_d3.TabIndex = 66
        Me.l_d3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d2
        '
        Me.l_d2.BackColor = System.Drawing.SystemColors.Info
        Me.l_d2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d2.Location = New System.Drawing.Point(-1, 61)
        Me.l_d2.Name = "l_d2"
        Me.l_d2.Size = New System.Drawing.Size(280, 22)
        Me.l_d2.TabIndex = 66
        Me.l_d2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_d1
        '
        Me.l_d1.BackColor = System.Drawing.SystemColors.Info
        Me.l_d1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_d1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_d1.Location = New System.Drawing.Point(-1, 31)
        Me.l_d1.Name = "l_d1"
        Me.l_d1.Size = New System.Drawing.Size(280, 22)
        Me.l_d1.TabIndex = 65
        Me.l_d1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pp
        '
        Me.pp.BackColor = System.Drawing.Color.White
        Me.pp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pp.Controls.Add(Me.l_p9)
        Me.pp.Controls.Add(Me.l_p8)
        Me.pp.Controls.Add(Me.l_p7)
        Me.pp.Controls.Add(Me.l_p6)
        Me.pp.Controls.Add(Me.l_p5)
        Me.pp.Controls.Add(Me.l_p4)
        Me.pp.Controls.Add(Me.l_p2)
        Me.pp.Controls.Add(Me.l_p3)
        Me.pp.Controls.Add(Me.l_p1)
        Me.pp.Controls.Add(Me.Label9)
        Me.pp.Controls.Add(Me.TextBox2)
        Me.pp.Location = New System.Drawing.Point(492, 241)
        Me.pp.Name = "pp"
        Me.pp.Size = New System.Drawing.Size(85, 302)
        Me.pp.TabIndex = 64
        '
        'l_p9
        '
        Me.l_p9.BackColor = System.Drawing.SystemColors.Info
        Me.l_p9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p9.Location = New System.Drawing.Point(-1, 272)
        Me.l_p9.Name = "l_p9"
        Me.l_p9.Size = New System.Drawing.Size(85, 21)
        Me.l_p9.TabIndex = 63
        Me.l_p9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p8
        '
        Me.l_p8.BackColor = System.Drawing.SystemColors.Info
        Me.l_p8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p8.Location = New System.Drawing.Point(-1, 241)
        Me.l_p8.Name = "l_p8"
        Me.l_p8.Size = New System.Drawing.Size(85, 22)
        Me.l_p8.TabIndex = 63
        Me.l_p8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p7
        '
        Me.l_p7.BackColor = System.Drawing.SystemColors.Info
        Me.l_p7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p7.Location = New System.Drawing.Point(-1, 211)
        Me.l_p7.Name = "l_p7"
        Me.l_p7.Size = New System.Drawing.Size(85, 22)
        Me.l_p7.TabIndex = 63
        Me.l_p7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p6
        '
        Me.l_p6.BackColor = System.Drawing.SystemColors.Info
        Me.l_p6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p6.Location = New System.Drawing.Point(-1, 181)
        Me.l_p6.Name = "l_p6"
        Me.l_p6.Size = New System.Drawing.Size(85, 22)
        Me.l_p6.TabIndex = 63
        Me.l_p6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p5
        '
        Me.l_p5.BackColor = System.Drawing.SystemColors.Info
        Me.l_p5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p5.Location = New System.Drawing.Point(-1, 151)
        Me.l_p5.Name = "l_p5"
        Me.l_p5.Size = New System.Drawing.Size(85, 22)
        Me.l_p5.TabIndex = 63
        Me.l_p5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p4
        '
        Me.l_p4.BackColor = System.Drawing.SystemColors.Info
        Me.l_p4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p4.Location = New System.Drawing.Point(-1, 121)
        Me.l_p4.Name = "l_p4"
        Me.l_p4.Size = New System.Drawing.Size(85, 22)
        Me.l_p4.TabIndex = 63
        Me.l_p4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p2
        '
        Me.l_p2.BackColor = System.Drawing.SystemColors.Info
        Me.l_p2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p2.Location = New System.Drawing.Point(-1, 61)
        Me.l_p2.Name = "l_p2"
        Me.l_p2.Size = New System.Drawing.Size(85, 22)
        Me.l_p2.TabIndex = 63
        Me.l_p2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p3
        '
        Me.l_p3.BackColor = System.Drawing.SystemColors.Info
        Me.l_p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p3.Location = New System.Drawing.Point(-1, 91)
        Me.l_p3.Name = "l_p3"
        Me.l_p3.Size = New System.Drawing.Size(85, 22)
        Me.l_p3.TabIndex = 63
        Me.l_p3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_p1
        '
        Me.l_p1.BackColor = System.Drawing.SystemColors.Info
        Me.l_p1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_p1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_p1.Location = New System.Drawing.Point(-1, 31)
        Me.l_p1.Name = "l_p1"
        Me.l_p1.Size = New System.Drawing.Size(85, 22)
        Me.l_p1.TabIndex = 63
        Me.l_p1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 22)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Price"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(3, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(90, 22)
        Me.TextBox2.TabIndex = 53
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tap
        '
        Me.tap.BackColor = System.Drawing.Color.White
        Me.tap.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tap.Controls.Add(Me.l_t9)
        Me.tap.Controls.Add(Me.l_t8)
        Me.tap.Controls.Add(Me.l_t7)
        Me.tap.Controls.Add(Me.l_t6)
        Me.tap.Controls.Add(Me.l_t5)
        Me.tap.Controls.Add(Me.l_t4)
        Me.tap.Controls.Add(Me.l_t3)
        Me.tap.Controls.Add(Me.l_t2)
        Me.tap.Controls.Add(Me.l_t1)
        Me.tap.Controls.Add(Me.Label10)
        Me.tap.Controls.Add(Me.TextBox3)
        Me.tap.Location = New System.Drawing.Point(583, 241)
        Me.tap.Name = "tap"
        Me.tap.Size = New System.Drawing.Size(81, 302)
        Me.tap.TabIndex = 65
        '
        'l_t9
        '
        Me.l_t9.BackColor = System.Drawing.SystemColors.Info
        Me.l_t9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t9.Location = New System.Drawing.Point(-1, 272)
        Me.l_t9.Name = "l_t9"
        Me.l_t9.Size = New System.Drawing.Size(81, 21)
        Me.l_t9.TabIndex = 63
        Me.l_t9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t8
        '
        Me.l_t8.BackColor = System.Drawing.SystemColors.Info
        Me.l_t8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t8.Location = New System.Drawing.Point(-1, 241)
        Me.l_t8.Name = "l_t8"
        Me.l_t8.Size = New System.Drawing.Size(81, 22)
        Me.l_t8.TabIndex = 63
        Me.l_t8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t7
        '
        Me.l_t7.BackColor = System.Drawing.SystemColors.Info
        Me.l_t7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t7.Location = New System.Drawing.Point(-1, 211)
        Me.l_t7.Name = "l_t7"
        Me.l_t7.Size = New System.Drawing.Size(81, 22)
        Me.l_t7.TabIndex = 63
        Me.l_t7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t6
        '
        Me.l_t6.BackColor = System.Drawing.SystemColors.Info
        Me.l_t6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t6.Location = New System.Drawing.Point(-1, 181)
        Me.l_t6.Name = "l_t6"
        Me.l_t6.Size = New System.Drawing.Size(81, 22)
        Me.l_t6.TabIndex = 63
        Me.l_t6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t5
        '
        Me.l_t5.BackColor = System.Drawing.SystemColors.Info
        Me.l_t5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t5.Location = New System.Drawing.Point(-1, 151)
        Me.l_t5.Name = "l_t5"
        Me.l_t5.Size = New System.Drawing.Size(81, 22)
        Me.l_t5.TabIndex = 63
        Me.l_t5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t4
        '
        Me.l_t4.BackColor = System.Drawing.SystemColors.Info
        Me.l_t4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t4.Location = New System.Drawing.Point(-1, 121)
        Me.l_t4.Name = "l_t4"
        Me.l_t4.Size = New System.Drawing.Size(81, 22)
        Me.l_t4.TabIndex = 63
        Me.l_t4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t3
        '
        Me.l_t3.BackColor = System.Drawing.SystemColors.Info
        Me.l_t3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t3.Location = New System.Drawing.Point(-1, 91)
        Me.l_t3.Name = "l_t3"
        Me.l_t3.Size = New System.Drawing.Size(81, 22)
        Me.l_t3.TabIndex = 63
        Me.l_t3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t2
        '
        Me.l_t2.BackColor = System.Drawing.SystemColors.Info
        Me.l_t2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t2.Location = New System.Drawing.Point(-1, 61)
        Me.l_t2.Name = "l_t2"
        Me.l_t2.Size = New System.Drawing.Size(81, 22)
        Me.l_t2.TabIndex = 63
        Me.l_t2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_t1
        '
        Me.l_t1.BackColor = System.Drawing.SystemColors.Info
        Me.l_t1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_t1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_t1.Location = New System.Drawing.Point(-1, 31)
        Me.l_t1.Name = "l_t1"
        Me.l_t1.Size = New System.Drawing.Size(81, 22)
        Me.l_t1.TabIndex = 63
        Me.l_t1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 22)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Tax"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(3, 3)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(90, 22)
        Me.TextBox3.TabIndex = 53
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'topp
        '
        Me.topp.BackColor = System.Drawing.Color.White
        Me.topp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.topp.Controls.Add(Me.l_total9)
        Me.topp.Controls.Add(Me.l_total8)
        Me.topp.Controls.Add(Me.l_total7)
        Me.topp.Controls.Add(Me.l_total6)
        Me.topp.Controls.Add(Me.l_total5)
        Me.topp.Controls.Add(Me.l_total4)
        Me.topp.Controls.Add(Me.l_total3)
        Me.topp.Controls.Add(Me.l_total2)
        Me.topp.Controls.Add(Me.l_total1)
        Me.topp.Controls.Add(Me.Label12)
        Me.topp.Controls.Add(Me.TextBox4)
        Me.topp.Location = New System.Drawing.Point(670, 241)
        Me.topp.Name = "topp"
        Me.topp.Size = New System.Drawing.Size(105, 302)
        Me.topp.TabIndex = 66
        '
        'l_total9
        '
        Me.l_total9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.l_total9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total9.Location = New System.Drawing.Point(-1, 272)
        Me.l_total9.Name = "l_total9"
        Me.l_total9.Size = New System.Drawing.Size(105, 21)
        Me.l_total9.TabIndex = 63
        Me.l_total9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total8
        '
        Me.l_total8.BackColor = System.Drawing.SystemColors.Info
        Me.l_total8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total8.Location = New System.Drawing.Point(-1, 241)
        Me.l_total8.Name = "l_total8"
        Me.l_total8.Size = New System.Drawing.Size(105, 22)
        Me.l_total8.TabIndex = 63
        Me.l_total8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total7
        '
        Me.l_total7.BackColor = System.Drawing.SystemColors.Info
        Me.l_total7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total7.Location = New System.Drawing.Point(-1, 211)
        Me.l_total7.Name = "l_total7"
        Me.l_total7.Size = New System.Drawing.Size(105, 22)
        Me.l_total7.TabIndex = 63
        Me.l_total7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total6
        '
        Me.l_total6.BackColor = System.Drawing.SystemColors.Info
        Me.l_total6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total6.Location = New System.Drawing.Point(-1, 181)
        Me.l_total6.Name = "l_total6"
        Me.l_total6.Size = New System.Drawing.Size(105, 22)
        Me.l_total6.TabIndex = 63
        Me.l_total6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total5
        '
        Me.l_total5.BackColor = System.Drawing.SystemColors.Info
        Me.l_total5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total5.Location = New System.Drawing.Point(-1, 151)
        Me.l_total5.Name = "l_total5"
        Me.l_total5.Size = New System.Drawing.Size(105, 22)
        Me.l_total5.TabIndex = 63
        Me.l_total5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total4
        '
        Me.l_total4.BackColor = System.Drawing.SystemColors.Info
        Me.l_total4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total4.Location = New System.Drawing.Point(-1, 121)
        Me.l_total4.Name = "l_total4"
        Me.l_total4.Size = New System.Drawing.Size(105, 22)
        Me.l_total4.TabIndex = 63
        Me.l_total4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total3
        '
        Me.l_total3.BackColor = System.Drawing.SystemColors.Info
        Me.l_total3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total3.Location = New System.Drawing.Point(-1, 91)
        Me.l_total3.Name = "l_total3"
        Me.l_total3.Size = New System.Drawing.Size(105, 22)
        Me.l_total3.TabIndex = 63
        Me.l_total3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total2
        '
        Me.l_total2.BackColor = System.Drawing.SystemColors.Info
        Me.l_total2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total2.Location = New System.Drawing.Point(-1, 61)
        Me.l_total2.Name = "l_total2"
        Me.l_total2.Size = New System.Drawing.Size(105, 22)
        Me.l_total2.TabIndex = 63
        Me.l_total2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_total1
        '
        Me.l_total1.BackColor = System.Drawing.SystemColors.Info
        Me.l_total1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_total1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total1.Location = New System.Drawing.Point(-1, 31)
        Me.l_total1.Name = "l_total1"
        Me.l_total1.Size = New System.Drawing.Size(105, 22)
        Me.l_total1.TabIndex = 63
        Me.l_total1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(3, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(101, 22)
        Me.Label12.TabIndex = 62
        Me.Label12.Text = "Total"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(3, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(90, 22)
        Me.TextBox4.TabIndex = 53
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PrintInvoice
        '
        Me.PrintInvoice.Form = Me
        Me.PrintInvoice.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintInvoice.PrinterSettings = CType(resources.GetObject("PrintInvoice.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintInvoice.PrintFileName = Nothing
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.White
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 592)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(791, 22)
        Me.StatusStrip1.TabIndex = 70
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.AllowOrientation = False
        Me.PageSetupDialog1.MinMargins = New System.Drawing.Printing.Margins(1, 0, 0, 0)
        '
        'b_email
        '
        Me.b_email.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_email.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_email.Location = New System.Drawing.Point(128, 559)
        Me.b_email.Name = "b_email"
        Me.b_email.Size = New System.Drawing.Size(180, 27)
        Me.b_email.TabIndex = 6
        Me.b_email.Text = "Save and E-mail to client"
        Me.b_email.UseVisualStyleBackColor = True
        Me.b_email.Visible = False
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(678, 559)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(98, 27)
        Me.b_cancel.TabIndex = 8
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(17, 553)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 71
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 31)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Item #"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num1
        '
        Me.l_num1.BackColor = System.Drawing.SystemColors.Info
        Me.l_num1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num1.Location = New System.Drawing.Point(-1, 31)
        Me.l_num1.Name = "l_num1"
        Me.l_num1.Size = New System.Drawing.Size(88, 22)
        Me.l_num1.TabIndex = 68
        Me.l_num1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_itemnum
        '
        Me.p_itemnum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_itemnum.Controls.Add(Me.l_num9)
        Me.p_itemnum.Controls.Add(Me.l_num8)
        Me.p_itemnum.Controls.Add(Me.l_num7)
        Me.p_itemnum.Controls.Add(Me.l_num6)
        Me.p_itemnum.Controls.Add(Me.l_num5)
        Me.p_itemnum.Controls.Add(Me.l_num4)
        Me.p_itemnum.Controls.Add(Me.l_num3)
        Me.p_itemnum.Controls.Add(Me.l_num2)
        Me.p_itemnum.Controls.Add(Me.Label1)
        Me.p_itemnum.Controls.Add(Me.l_num1)
        Me.p_itemnum.Location = New System.Drawing.Point(112, 241)
        Me.p_itemnum.Name = "p_itemnum"
        Me.p_itemnum.Size = New System.Drawing.Size(88, 302)
        Me.p_itemnum.TabIndex = 72
        '
        'l_num9
        '
        Me.l_num9.BackColor = System.Drawing.SystemColors.Info
        Me.l_num9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num9.Location = New System.Drawing.Point(-1, 271)
        Me.l_num9.Name = "l_num9"
        Me.l_num9.Size = New System.Drawing.Size(88, 22)
        Me.l_num9.TabIndex = 76
        Me.l_num9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num8
        '
        Me.l_num8.BackColor = System.Drawing.SystemColors.Info
        Me.l_num8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num8.Location = New System.Drawing.Point(-1, 241)
        Me.l_num8.Name = "l_num8"
        Me.l_num8.Size = New System.Drawing.Size(88, 22)
        Me.l_num8.TabIndex = 75
        Me.l_num8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num7
        '
        Me.l_num7.BackColor = System.Drawing.SystemColors.Info
        Me.l_num7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num7.Location = New System.Drawing.Point(-1, 211)
        Me.l_num7.Name = "l_num7"
        Me.l_num7.Size = New System.Drawing.Size(88, 22)
        Me.l_num7.TabIndex = 74
        Me.l_num7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num6
        '
        Me.l_num6.BackColor = System.Drawing.SystemColors.Info
        Me.l_num6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num6.Location = New System.Drawing.Point(-1, 181)
        Me.l_num6.Name = "l_num6"
        Me.l_num6.Size = New System.Drawing.Size(88, 22)
        Me.l_num6.TabIndex = 73
        Me.l_num6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num5
        '
        Me.l_num5.BackColor = System.Drawing.SystemColors.Info
        Me.l_num5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num5.Location = New System.Drawing.Point(-1, 151)
        Me.l_num5.Name = "l_num5"
        Me.l_num5.Size = New System.Drawing.Size(88, 22)
        Me.l_num5.TabIndex = 72
        Me.l_num5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num4
        '
        Me.l_num4.BackColor = System.Drawing.SystemColors.Info
        Me.l_num4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num4.Location = New System.Drawing.Point(-1, 121)
        Me.l_num4.Name = "l_num4"
        Me.l_num4.Size = New System.Drawing.Size(88, 22)
        Me.l_num4.TabIndex = 71
        Me.l_num4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num3
        '
        Me.l_num3.BackColor = System.Drawing.SystemColors.Info
        Me.l_num3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num3.Location = New System.Drawing.Point(-1, 91)
        Me.l_num3.Name = "l_num3"
        Me.l_num3.Size = New System.Drawing.Size(88, 22)
        Me.l_num3.TabIndex = 70
        Me.l_num3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_num2
        '
        Me.l_num2.BackColor = System.Drawing.SystemColors.Info
        Me.l_num2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_num2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_num2.Location = New System.Drawing.Point(-1, 61)
        Me.l_num2.Name = "l_num2"
        Me.l_num2.Size = New System.Drawing.Size(88, 22)
        Me.l_num2.TabIndex = 69
        Me.l_num2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_SaveOnly
        '
        Me.b_SaveOnly.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SaveOnly.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_SaveOnly.Location = New System.Drawing.Point(500, 559)
        Me.b_SaveOnly.Name = "b_SaveOnly"
        Me.b_SaveOnly.Size = New System.Drawing.Size(146, 27)
        Me.b_SaveOnly.TabIndex = 73
        Me.b_SaveOnly.Text = "Save and exit"
        Me.b_SaveOnly.UseVisualStyleBackColor = True
        '
        'newinvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(791, 614)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_SaveOnly)
        Me.Controls.Add(Me.p_itemnum)
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.l_option4)
        Me.Controls.Add(Me.l_option3)
        Me.Controls.Add(Me.l_option2)
        Me.Controls.Add(Me.l_option1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.t_option4)
        Me.Controls.Add(Me.t_option3)
        Me.Controls.Add(Me.t_option2)
        Me.Controls.Add(Me.t_user)
        Me.Controls.Add(Me.t_terms)
        Me.Controls.Add(Me.t_po)
        Me.Controls.Add(Me.t_invoice)
        Me.Controls.Add(Me.t_date)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_email)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.topp)
        Me.Controls.Add(Me.tap)
        Me.Controls.Add(Me.pp)
        Me.Controls.Add(Me.dp)
        Me.Controls.Add(Me.l_change_them)
        Me.Controls.Add(Me.b_print)
        Me.Controls.Add(Me.l_to)
        Me.Controls.Add(Me.l_from)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.p_logo)
        Me.Controls.Add(Me.qp)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "newinvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant"
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.qp.ResumeLayout(False)
        Me.qp.PerformLayout()
        Me.dp.ResumeLayout(False)
        Me.pp.ResumeLayout(False)
        Me.pp.PerformLayout()
        Me.tap.ResumeLayout(False)
        Me.tap.PerformLayout()
        Me.topp.ResumeLayout(False)
        Me.topp.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.p_itemnum.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
