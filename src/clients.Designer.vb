<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class clients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(clients))
        Me.t_client_name = New System.Windows.Forms.TextBox
        Me.l_client_name = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_add_client = New System.Windows.Forms.Button
        Me.b_remove_client = New System.Windows.Forms.Button
        Me.b_edit_client = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EmailClient = New System.Windows.Forms.LinkLabel
        Me.b_save = New System.Windows.Forms.Button
        Me.t_email = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.t_address2 = New System.Windows.Forms.TextBox
        Me.t_company_name = New System.Windows.Forms.TextBox
        Me.t_fax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_address1 = New System.Windows.Forms.TextBox
        Me.t_phone = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.l_st_flagged = New System.Windows.Forms.Label
        Me.l_st_poor = New System.Windows.Forms.Label
        Me.l_st_fair = New System.Windows.Forms.Label
        Me.l_st_good = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.l_business_since = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Button
        Me.l_total_client_revenue = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.l_add_remove = New System.Windows.Forms.Label
        Me.l_pmt = New System.Windows.Forms.ListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.l_pmt_info = New System.Windows.Forms.Label
        Me.l_ref_info = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.l_ref = New System.Windows.Forms.ListBox
        Me.l_misc = New System.Windows.Forms.Label
        Me.b_create_order = New System.Windows.Forms.Button
        Me.b_help = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        't_client_name
        '
        Me.t_client_name.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_client_name.Location = New System.Drawing.Point(16, 61)
        Me.t_client_name.MaxLength = 30
        Me.t_client_name.Name = "t_client_name"
        Me.t_client_name.Size = New System.Drawing.Size(238, 20)
        Me.t_client_name.TabIndex = 0
        '
        'l_client_name
        '
        Me.l_client_name.FormattingEnabled = True
        Me.l_client_name.Location = New System.Drawing.Point(16, 95)
        Me.l_client_name.Name = "l_client_name"
        Me.l_client_name.ScrollAlwaysVisible = True
        Me.l_client_name.Size = New System.Drawing.Size(238, 134)
        Me.l_client_name.Sorted = True
        Me.l_client_name.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(283, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Begin by typing a company/client name"
        '
        'b_add_client
        '
        Me.b_add_client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_add_client.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_add_client.Location = New System.Drawing.Point(278, 62)
        Me.b_add_client.Name = "b_add_client"
        Me.b_add_client.Size = New System.Drawing.Size(110, 27)
        Me.b_add_client.TabIndex = 2
        Me.b_add_client.Text = "Add Client"
        Me.b_add_client.UseVisualStyleBackColor = True
        Me.b_add_client.Visible = False
        '
        'b_remove_client
        '
        Me.b_remove_client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_remove_client.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_remove_client.Location = New System.Drawing.Point(278, 132)
        Me.b_remove_client.Name = "b_remove_client"
        Me.b_remove_client.Size = New System.Drawing.Size(110, 27)
        Me.b_remove_client.TabIndex = 4
        Me.b_remove_client.Text = "Remove Client"
        Me.b_remove_client.UseVisualStyleBackColor = True
        Me.b_remove_client.Visible = False
        '
        'b_edit_client
        '
        Me.b_edit_client.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_edit_client.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_edit_client.Location = New System.Drawing.Point(278, 97)
        Me.b_edit_client.Name = "b_edit_client"
        Me.b_edit_client.Size = New System.Drawing.Size(110, 27)
        Me.b_edit_client.TabIndex = 3
        Me.b_edit_client.Text = "Edit Client"
        Me.b_edit_client.UseVisualStyleBackColor = True
        Me.b_edit_client.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EmailClient)
        Me.GroupBox1.Controls.Add(Me.b_save)
        Me.GroupBox1.Controls.Add(Me.t_email)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.t_address2)
        Me.GroupBox1.Controls.Add(Me.t_company_name)
        Me.GroupBox1.Controls.Add(Me.t_fax)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.t_address1)
        Me.GroupBox1.Controls.Add(Me.t_phone)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(412, 20)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(277, 409)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Company/client contact information"
        '
        'EmailClient
        '
        Me.EmailClient.AutoSize = True
        Me.EmailClient.Enabled = False
        Me.EmailClient.Location = New System.Drawing.Point(17, 377)
        Me.EmailClient.Name = "EmailClient"
        Me.EmailClient.Size = New System.Drawing.Size(80, 16)
        Me.EmailClient.TabIndex = 33
        Me.EmailClient.TabStop = True
        Me.EmailClient.Text = "E-Mail client"
        '
        'b_save
        '
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.Location = New System.Drawing.Point(190, 372)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(65, 27)
        Me.b_save.TabIndex = 6
        Me.b_save.Text = "Save"
        Me.b_save.UseVisualStyleBackColor = True
        Me.b_save.Visible = False
        '
        't_email
        '
        Me.t_email.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_email.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_email.Location = New System.Drawing.Point(17, 338)
        Me.t_email.MaxLength = 40
        Me.t_email.Name = "t_email"
        Me.t_email.Size = New System.Drawing.Size(238, 28)
        Me.t_email.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 313)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 22)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "E-Mail"
        '
        't_address2
        '
        Me.t_address2.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_address2.Location = New System.Drawing.Point(17, 147)
        Me.t_address2.MaxLength = 30
        Me.t_address2.Name = "t_address2"
        Me.t_address2.Size = New System.Drawing.Size(238, 28)
        Me.t_address2.TabIndex = 2
        '
        't_company_name
        '
        Me.t_company_name.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_company_name.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_company_name.Location = New System.Drawing.Point(17, 50)
        Me.t_company_name.MaxLength = 30
        Me.t_company_name.Name = "t_company_name"
        Me.t_company_name.Size = New System.Drawing.Size(238, 28)
        Me.t_company_name.TabIndex = 0
        '
        't_fax
        '
        Me.t_fax.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_fax.Location = New System.Drawing.Point(17, 273)
        Me.t_fax.MaxLength = 15
        Me.t_fax.Name = "t_fax"
        Me.t_fax.Size = New System.Drawing.Size(238, 28)
        Me.t_fax.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 248)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 22)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Fax"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 22)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Company/client name"
        '
        't_address1
        '
        Me.t_address1.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_address1.Location = New System.Drawing.Point(17, 113)
        Me.t_address1.MaxLength = 30
        Me.t_address1.Name = "t_address1"
        Me.t_address1.Size = New System.Drawing.Size(238, 28)
        Me.t_address1.TabIndex = 1
        '
        't_phone
        '
        Me.t_phone.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_phone.Location = New System.Drawing.Point(17, 212)
        Me.t_phone.MaxLength = 15
        Me.t_phone.Name = "t_phone"
        Me.t_phone.Size = New System.Drawing.Size(238, 28)
        Me.t_phone.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 22)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Phone"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 22)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Address"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.l_st_flagged)
        Me.Panel3.Controls.Add(Me.l_st_poor)
        Me.Panel3.Controls.Add(Me.l_st_fair)
        Me.Panel3.Controls.Add(Me.l_st_good)
        Me.Panel3.Location = New System.Drawing.Point(16, 291)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(390, 138)
        Me.Panel3.TabIndex = 24
        '
        'l_st_flagged
        '
        Me.l_st_flagged.AutoSize = True
        Me.l_st_flagged.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_st_flagged.ForeColor = System.Drawing.Color.Black
        Me.l_st_flagged.Location = New System.Drawing.Point(9, 105)
        Me.l_st_flagged.Name = "l_st_flagged"
        Me.l_st_flagged.Size = New System.Drawing.Size(296, 22)
        Me.l_st_flagged.TabIndex = 14
        Me.l_st_flagged.Text = "Flagged = Client sales currently prohibited"
        '
        'l_st_poor
        '
        Me.l_st_poor.AutoSize = True
        Me.l_st_poor.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_st_poor.ForeColor = System.Drawing.Color.Black
        Me.l_st_poor.Location = New System.Drawing.Point(9, 72)
        Me.l_st_poor.Name = "l_st_poor"
        Me.l_st_poor.Size = New System.Drawing.Size(377, 22)
        Me.l_st_poor.TabIndex = 13
        Me.l_st_poor.Text = "Poor = Client usually pays late or is behind > 2 months"
        '
        'l_st_fair
        '
        Me.l_st_fair.AutoSize = True
        Me.l_st_fair.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_st_fair.ForeColor = System.Drawing.Color.Black
        Me.l_st_fair.Location = New System.Drawing.Point(9, 39)
        Me.l_st_fair.Name = "l_st_fair"
        Me.l_st_fair.Size = New System.Drawing.Size(237, 22)
        Me.l_st_fair.TabIndex = 12
        Me.l_st_fair.Text = "Fair = Client usually pays on time"
        '
        'l_st_good
        '
        Me.l_st_good.AutoSize = True
        Me.l_st_good.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_st_good.ForeColor = System.Drawing.Color.Black
        Me.l_st_good.Location = New System.Drawing.Point(9, 6)
        Me.l_st_good.Name = "l_st_good"
        Me.l_st_good.Size = New System.Drawing.Size(221, 22)
        Me.l_st_good.TabIndex = 11
        Me.l_st_good.Text = "Good = Client in good standing"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(12, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(239, 22)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "This client's status is: (click to edit)"
        '
        'l_business_since
        '
        Me.l_business_since.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_business_since.Location = New System.Drawing.Point(7, 448)
        Me.l_business_since.Name = "l_business_since"
        Me.l_business_since.Size = New System.Drawing.Size(499, 22)
        Me.l_business_since.TabIndex = 26
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_exit.Location = New System.Drawing.Point(797, 448)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(82, 65)
        Me.b_exit.TabIndex = 6
        Me.b_exit.Text = "Exit"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'l_total_client_revenue
        '
        Me.l_total_client_revenue.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_total_client_revenue.Location = New System.Drawing.Point(7, 491)
        Me.l_total_client_revenue.Name = "l_total_client_revenue"
        Me.l_total_client_revenue.Size = New System.Drawing.Size(499, 22)
        Me.l_total_client_revenue.TabIndex = 28
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 526)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(891, 22)
        Me.StatusStrip1.TabIndex = 29
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(16, 95)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(238, 134)
        Me.ListBox1.TabIndex = 30
        '
        'l_add_remove
        '
        Me.l_add_remove.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_add_remove.ForeColor = System.Drawing.Color.Red
        Me.l_add_remove.Location = New System.Drawing.Point(224, 238)
        Me.l_add_remove.Name = "l_add_remove"
        Me.l_add_remove.Size = New System.Drawing.Size(182, 22)
        Me.l_add_remove.TabIndex = 31
        Me.l_add_remove.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_pmt
        '
        Me.l_pmt.Enabled = False
        Me.l_pmt.FormattingEnabled = True
        Me.l_pmt.Location = New System.Drawing.Point(695, 29)
        Me.l_pmt.Name = "l_pmt"
        Me.l_pmt.ScrollAlwaysVisible = True
        Me.l_pmt.Size = New System.Drawing.Size(184, 69)
        Me.l_pmt.TabIndex = 32
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(691, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(127, 22)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Payments (last 5)"
        '
        'l_pmt_info
        '
        Me.l_pmt_info.AutoSize = True
        Me.l_pmt_info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.l_pmt_info.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_pmt_info.Location = New System.Drawing.Point(695, 101)
        Me.l_pmt_info.MaximumSize = New System.Drawing.Size(184, 54)
        Me.l_pmt_info.MinimumSize = New System.Drawing.Size(184, 54)
        Me.l_pmt_info.Name = "l_pmt_info"
        Me.l_pmt_info.Size = New System.Drawing.Size(184, 54)
        Me.l_pmt_info.TabIndex = 34
        '
        'l_ref_info
        '
        Me.l_ref_info.AutoSize = True
        Me.l_ref_info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.l_ref_info.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_ref_info.Location = New System.Drawing.Point(695, 252)
        Me.l_ref_info.MaximumSize = New System.Drawing.Size(184, 54)
        Me.l_ref_info.MinimumSize = New System.Drawing.Size(184, 54)
        Me.l_ref_info.Name = "l_ref_info"
        Me.l_ref_info.Size = New System.Drawing.Size(184, 54)
        Me.l_ref_info.TabIndex = 37
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(691, 155)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(114, 22)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Refunds (last 5)"
        '
        'l_ref
        '
        Me.l_ref.Enabled = False
        Me.l_ref.FormattingEnabled = True
        Me.l_ref.Location = New System.Drawing.Point(695, 180)
        Me.l_ref.Name = "l_ref"
        Me.l_ref.ScrollAlwaysVisible = True
        Me.l_ref.Size = New System.Drawing.Size(184, 69)
        Me.l_ref.TabIndex = 35
        '
        'l_misc
        '
        Me.l_misc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.l_misc.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_misc.Location = New System.Drawing.Point(695, 318)
        Me.l_misc.Name = "l_misc"
        Me.l_misc.Size = New System.Drawing.Size(184, 111)
        Me.l_misc.TabIndex = 38
        '
        'b_create_order
        '
        Me.b_create_order.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_create_order.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_create_order.Location = New System.Drawing.Point(278, 167)
        Me.b_create_order.Name = "b_create_order"
        Me.b_create_order.Size = New System.Drawing.Size(110, 27)
        Me.b_create_order.TabIndex = 39
        Me.b_create_order.Text = "Create order"
        Me.b_create_order.UseVisualStyleBackColor = True
        Me.b_create_order.Visible = False
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(652, 476)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 40
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'clients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 548)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_create_order)
        Me.Controls.Add(Me.l_misc)
        Me.Controls.Add(Me.l_ref_info)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.l_ref)
        Me.Controls.Add(Me.l_pmt_info)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.l_pmt)
        Me.Controls.Add(Me.l_add_remove)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.l_total_client_revenue)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_business_since)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.b_edit_client)
        Me.Controls.Add(Me.b_remove_client)
        Me.Controls.Add(Me.b_add_client)
        Me.Controls.Add(Me.t_client_name)
        Me.Controls.Add(Me.l_client_name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "clients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t_client_name As System.Windows.Forms.TextBox
    Friend WithEvents l_client_name As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_add_client As System.Windows.Forms.Button
    Friend WithEvents b_remove_client As System.Windows.Forms.Button
    Friend WithEvents b_edit_client As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t_company_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_address1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents t_email As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_address2 As System.Windows.Forms.TextBox
    Friend WithEvents t_fax As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_phone As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents l_st_flagged As System.Windows.Forms.Label
    Friend WithEvents l_st_poor As System.Windows.Forms.Label
    Friend WithEvents l_st_fair As System.Windows.Forms.Label
    Friend WithEvents l_st_good As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_business_since As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents l_total_client_revenue As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents l_add_remove As System.Windows.Forms.Label
    Friend WithEvents l_pmt As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents l_pmt_info As System.Windows.Forms.Label
    Friend WithEvents l_ref_info As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents l_ref As System.Windows.Forms.ListBox
    Friend WithEvents l_misc As System.Windows.Forms.Label
    Friend WithEvents b_create_order As System.Windows.Forms.Button
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents EmailClient As System.Windows.Forms.LinkLabel

End Class
