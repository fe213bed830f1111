<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class inventory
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(inventory))
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_item = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_description = New System.Windows.Forms.TextBox
        Me.b_save = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.t_NewItemNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.r_minus = New System.Windows.Forms.RadioButton
        Me.r_add = New System.Windows.Forms.RadioButton
        Me.l_quantity = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.r_notax = New System.Windows.Forms.RadioButton
        Me.r_tax = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.t_inv_trigger = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.t_unit_price = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_add_inventory = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.l_optional1 = New System.Windows.Forms.Label
        Me.t_optional1 = New System.Windows.Forms.TextBox
        Me.t_cost_per = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.l_profit = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.l_ItemNumber = New System.Windows.Forms.ListBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.t_search_item_num = New System.Windows.Forms.TextBox
        Me.t_search_item = New System.Windows.Forms.TextBox
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.b_exit = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.b_edit = New System.Windows.Forms.Button
        Me.b_add = New System.Windows.Forms.Button
        Me.l_HiddenItemNumber = New System.Windows.Forms.ListBox
        Me.b_help = New System.Windows.Forms.Button
        Me.l_begin = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(744, 34)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Use this very simple inventory system to easily manage many aspects of your your " & _
            "inventory."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 311)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 22)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Search for item"
        '
        'l_item
        '
        Me.l_item.FormattingEnabled = True
        Me.l_item.Location = New System.Drawing.Point(12, 371)
        Me.l_item.Name = "l_item"
        Me.l_item.ScrollAlwaysVisible = True
        Me.l_item.Size = New System.Drawing.Size(217, 134)
        Me.l_item.Sorted = True
        Me.l_item.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(163, 22)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Describe this item here"
        '
        't_description
        '
        Me.t_description.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_description.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_description.Location = New System.Drawing.Point(20, 59)
        Me.t_description.MaxLength = 40
        Me.t_description.Name = "t_description"
        Me.t_description.Size = New System.Drawing.Size(263, 29)
        Me.t_description.TabIndex = 0
        '
        'b_save
        '
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.ForeColor = System.Drawing.SystemColors.ControlText
        Me.b_save.Location = New System.Drawing.Point(239, 321)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(79, 27)
        Me.b_save.TabIndex = 8
        Me.b_save.Text = "Save"
        Me.b_save.UseVisualStyleBackColor = True
        Me.b_save.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.t_optional1)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.l_optional1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.t_NewItemNumber)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.t_unit_price)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.t_description)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(324, 54)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(514, 451)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Add/edit item"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 158)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(188, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 49
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        't_NewItemNumber
        '
        Me.t_NewItemNumber.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_NewItemNumber.Location = New System.Drawing.Point(20, 123)
        Me.t_NewItemNumber.MaxLength = 6
        Me.t_NewItemNumber.Name = "t_NewItemNumber"
        Me.t_NewItemNumber.Size = New System.Drawing.Size(188, 29)
        Me.t_NewItemNumber.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 98)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 22)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Scan or enter Item number"
        '
        'r_minus
        '
        Me.r_minus.AutoSize = True
        Me.r_minus.Location = New System.Drawing.Point(100, 34)
        Me.r_minus.Name = "r_minus"
        Me.r_minus.Size = New System.Drawing.Size(71, 26)
        Me.r_minus.TabIndex = 3
        Me.r_minus.Text = "Minus"
        Me.r_minus.UseVisualStyleBackColor = True
        '
        'r_add
        '
        Me.r_add.AutoSize = True
        Me.r_add.Checked = True
        Me.r_add.Location = New System.Drawing.Point(38, 34)
        Me.r_add.Name = "r_add"
        Me.r_add.Size = New System.Drawing.Size(57, 26)
        Me.r_add.TabIndex = 2
        Me.r_add.TabStop = True
        Me.r_add.Text = "Add"
        Me.r_add.UseVisualStyleBackColor = True
        '
        'l_quantity
        '
        Me.l_quantity.AutoSize = True
        Me.l_quantity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_quantity.Location = New System.Drawing.Point(6, 62)
        Me.l_quantity.Name = "l_quantity"
        Me.l_quantity.Size = New System.Drawing.Size(142, 22)
        Me.l_quantity.TabIndex = 46
        Me.l_quantity.Text = "Current quantity:"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.r_notax)
        Me.Panel2.Controls.Add(Me.r_tax)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Location = New System.Drawing.Point(268, 110)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(240, 142)
        Me.Panel2.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(3, 54)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(232, 86)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Note: You can override tax for taxable items during actual sale (on invoice)."
        '
        'r_notax
        '
        Me.r_notax.AutoSize = True
        Me.r_notax.Location = New System.Drawing.Point(114, 25)
        Me.r_notax.Name = "r_notax"
        Me.r_notax.Size = New System.Drawing.Size(49, 26)
        Me.r_notax.TabIndex = 1
        Me.r_notax.Text = "No"
        Me.r_notax.UseVisualStyleBackColor = True
        '
        'r_tax
        '
        Me.r_tax.AutoSize = True
        Me.r_tax.Checked = True
        Me.r_tax.Location = New System.Drawing.Point(52, 25)
        Me.r_tax.Name = "r_tax"
        Me.r_tax.Size = New System.Drawing.Size(52, 26)
        Me.r_tax.TabIndex = 0
        Me.r_tax.TabStop = True
        Me.r_tax.Text = "Yes"
        Me.r_tax.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(34, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(151, 22)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "Is this item taxable?"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(83, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 22)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Less than"
        '
        't_inv_trigger
        '
        Me.t_inv_trigger.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_inv_trigger.Location = New System.Drawing.Point(163, 181)
        Me.t_inv_trigger.MaxLength = 6
        Me.t_inv_trigger.Name = "t_inv_trigger"
        Me.t_inv_trigger.Size = New System.Drawing.Size(78, 29)
        Me.t_inv_trigger.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 93)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(206, 80)
        Me.Label10.TabIndex = 43
        Me.Label10.Text = "Enter the quantity required to trigger warning to order/produce more."
        '
        't_unit_price
        '
        Me.t_unit_price.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_unit_price.Location = New System.Drawing.Point(362, 59)
        Me.t_unit_price.MaxLength = 6
        Me.t_unit_price.Name = "t_unit_price"
        Me.t_unit_price.Size = New System.Drawing.Size(72, 29)
        Me.t_unit_price.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(358, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(146, 22)
        Me.Label5.TabIndex = 37
        Me.Label5.Text = "Customer Price/unit"
        '
        't_add_inventory
        '
        Me.t_add_inventory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_add_inventory.Location = New System.Drawing.Point(177, 33)
        Me.t_add_inventory.MaxLength = 6
        Me.t_add_inventory.Name = "t_add_inventory"
        Me.t_add_inventory.Size = New System.Drawing.Size(64, 29)
        Me.t_add_inventory.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(238, 22)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Add/deduct quantity in inventory"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_optional1
        '
        Me.l_optional1.AutoSize = True
        Me.l_optional1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_optional1.Location = New System.Drawing.Point(264, 349)
        Me.l_optional1.Name = "l_optional1"
        Me.l_optional1.Size = New System.Drawing.Size(100, 22)
        Me.l_optional1.TabIndex = 54
        Me.l_optional1.Text = "Optional info"
        '
        't_optional1
        '
        Me.t_optional1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_optional1.Location = New System.Drawing.Point(268, 374)
        Me.t_optional1.MaxLength = 50
        Me.t_optional1.Multiline = True
        Me.t_optional1.Name = "t_optional1"
        Me.t_optional1.Size = New System.Drawing.Size(236, 71)
        Me.t_optional1.TabIndex = 1
        '
        't_cost_per
        '
        Me.t_cost_per.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_cost_per.Location = New System.Drawing.Point(9, 31)
        Me.t_cost_per.MaxLength = 6
        Me.t_cost_per.Name = "t_cost_per"
        Me.t_cost_per.Size = New System.Drawing.Size(72, 29)
        Me.t_cost_per.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(72, 22)
        Me.Label13.TabIndex = 46
        Me.Label13.Text = "Cost/unit"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(105, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(99, 22)
        Me.Label16.TabIndex = 51
        Me.Label16.Text = "Tax exclusive"
        '
        'l_profit
        '
        Me.l_profit.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_profit.ForeColor = System.Drawing.Color.Blue
        Me.l_profit.Location = New System.Drawing.Point(131, 5)
        Me.l_profit.Name = "l_profit"
        Me.l_profit.Size = New System.Drawing.Size(96, 22)
        Me.l_profit.TabIndex = 50
        Me.l_profit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(84, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 22)
        Me.Label15.TabIndex = 49
        Me.Label15.Text = "Profit"
        '
        'l_ItemNumber
        '
        Me.l_ItemNumber.FormatString = "N2"
        Me.l_ItemNumber.FormattingEnabled = True
        Me.l_ItemNumber.Location = New System.Drawing.Point(12, 122)
        Me.l_ItemNumber.Name = "l_ItemNumber"
        Me.l_ItemNumber.ScrollAlwaysVisible = True
        Me.l_ItemNumber.Size = New System.Drawing.Size(217, 134)
        Me.l_ItemNumber.Sorted = True
        Me.l_ItemNumber.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 22)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Search by item number"
        '
        't_search_item_num
        '
        Me.t_search_item_num.BackColor = System.Drawing.SystemColors.Info
        Me.t_search_item_num.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_search_item_num.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_search_item_num.Location = New System.Drawing.Point(12, 88)
        Me.t_search_item_num.Name = "t_search_item_num"
        Me.t_search_item_num.Size = New System.Drawing.Size(217, 29)
        Me.t_search_item_num.TabIndex = 0
        '
        't_search_item
        '
        Me.t_search_item.BackColor = System.Drawing.SystemColors.Info
        Me.t_search_item.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_search_item.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_search_item.Location = New System.Drawing.Point(12, 337)
        Me.t_search_item.MaxLength = 40
        Me.t_search_item.Name = "t_search_item"
        Me.t_search_item.Size = New System.Drawing.Size(217, 29)
        Me.t_search_item.TabIndex = 2
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 551)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(863, 22)
        Me.StatusStrip1.TabIndex = 43
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Location = New System.Drawing.Point(759, 517)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(79, 27)
        Me.b_exit.TabIndex = 4
        Me.b_exit.Text = "Exit"
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 371)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(217, 82)
        Me.ListBox1.TabIndex = 44
        '
        'b_edit
        '
        Me.b_edit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_edit.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_edit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.b_edit.Location = New System.Drawing.Point(239, 279)
        Me.b_edit.Name = "b_edit"
        Me.b_edit.Size = New System.Drawing.Size(79, 27)
        Me.b_edit.TabIndex = 7
        Me.b_edit.Text = "Edit"
        Me.b_edit.UseVisualStyleBackColor = True
        Me.b_edit.Visible = False
        '
        'b_add
        '
        Me.b_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_add.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_add.ForeColor = System.Drawing.SystemColors.ControlText
        Me.b_add.Location = New System.Drawing.Point(239, 237)
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(79, 27)
        Me.b_add.TabIndex = 6
        Me.b_add.Text = "Add"
        Me.b_add.UseVisualStyleBackColor = True
        Me.b_add.Visible = False
        '
        'l_HiddenItemNumber
        '
        Me.l_HiddenItemNumber.FormattingEnabled = True
        Me.l_HiddenItemNumber.Location = New System.Drawing.Point(12, 122)
        Me.l_HiddenItemNumber.Name = "l_HiddenItemNumber"
        Me.l_HiddenItemNumber.ScrollAlwaysVisible = True
        Me.l_HiddenItemNumber.Size = New System.Drawing.Size(217, 82)
        Me.l_HiddenItemNumber.TabIndex = 48
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(814, 9)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 49
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'l_begin
        '
        Me.l_begin.AutoSize = True
        Me.l_begin.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_begin.Location = New System.Drawing.Point(127, 311)
        Me.l_begin.Name = "l_begin"
        Me.l_begin.Size = New System.Drawing.Size(93, 22)
        Me.l_begin.TabIndex = 50
        Me.l_begin.Text = "Begin below"
        Me.l_begin.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.t_cost_per)
        Me.Panel1.Controls.Add(Me.l_profit)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Location = New System.Drawing.Point(260, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(248, 74)
        Me.Panel1.TabIndex = 52
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.t_add_inventory)
        Me.Panel3.Controls.Add(Me.r_add)
        Me.Panel3.Controls.Add(Me.r_minus)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.l_quantity)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.t_inv_trigger)
        Me.Panel3.Location = New System.Drawing.Point(6, 215)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(248, 230)
        Me.Panel3.TabIndex = 53
        '
        'inventory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(863, 573)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_add)
        Me.Controls.Add(Me.b_edit)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.t_search_item)
        Me.Controls.Add(Me.t_search_item_num)
        Me.Controls.Add(Me.l_ItemNumber)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.l_item)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.l_HiddenItemNumber)
        Me.Controls.Add(Me.l_begin)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "inventory"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant Professional inventory system"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_item As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_description As System.Windows.Forms.TextBox
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents t_add_inventory As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_unit_price As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents t_inv_trigger As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents l_ItemNumber As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents t_cost_per As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents l_profit As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents l_optional1 As System.Windows.Forms.Label
    Friend WithEvents t_optional1 As System.Windows.Forms.TextBox
    Friend WithEvents t_search_item_num As System.Windows.Forms.TextBox
    Friend WithEvents t_search_item As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents r_notax As System.Windows.Forms.RadioButton
    Friend WithEvents r_tax As System.Windows.Forms.RadioButton
    Friend WithEvents l_quantity As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents r_minus As System.Windows.Forms.RadioButton
    Friend WithEvents r_add As System.Windows.Forms.RadioButton
    Friend WithEvents b_edit As System.Windows.Forms.Button
    Friend WithEvents b_add As System.Windows.Forms.Button
    Friend WithEvents l_HiddenItemNumber As System.Windows.Forms.ListBox
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents l_begin As System.Windows.Forms.Label
    Friend WithEvents t_NewItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
