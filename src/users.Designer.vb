<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class users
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(users))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.t_e_full_name = New System.Windows.Forms.TextBox()
        Me.l_e_name = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.l_username = New System.Windows.Forms.Label()
        Me.l_password = New System.Windows.Forms.Label()
        Me.l_with_company_since = New System.Windows.Forms.Label()
        Me.l_access_level = New System.Windows.Forms.Label()
        Me.l_full_name = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.t_e_name = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.b_add_user = New System.Windows.Forms.Button()
        Me.b_edit_user = New System.Windows.Forms.Button()
        Me.b_remove_user = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.o_manager = New System.Windows.Forms.RadioButton()
        Me.o_employee = New System.Windows.Forms.RadioButton()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.t_e_username = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.t_e_password = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel()
        Me.b_exit = New System.Windows.Forms.Button()
        Me.l_add_edit_user = New System.Windows.Forms.Label()
        Me.b_save = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.b_help = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(20, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 22)
        Me.Label3.TabIndex = 41
        Me.Label3.Text = "Current users:"
        '
        't_e_full_name
        '
        Me.t_e_full_name.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.t_e_full_name.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_e_full_name.Location = New System.Drawing.Point(197, 274)
        Me.t_e_full_name.MaxLength = 10
        Me.t_e_full_name.Name = "t_e_full_name"
        Me.t_e_full_name.Size = New System.Drawing.Size(119, 28)
        Me.t_e_full_name.TabIndex = 5
        '
        'l_e_name
        '
        Me.l_e_name.FormattingEnabled = True
        Me.l_e_name.Location = New System.Drawing.Point(24, 115)
        Me.l_e_name.Name = "l_e_name"
        Me.l_e_name.ScrollAlwaysVisible = True
        Me.l_e_name.Size = New System.Drawing.Size(189, 95)
        Me.l_e_name.Sorted = True
        Me.l_e_name.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.l_username)
        Me.Panel1.Controls.Add(Me.l_password)
        Me.Panel1.Controls.Add(Me.l_with_company_since)
        Me.Panel1.Controls.Add(Me.l_access_level)
        Me.Panel1.Controls.Add(Me.l_full_name)
        Me.Panel1.Location = New System.Drawing.Point(230, 45)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(328, 165)
        Me.Panel1.TabIndex = 43
        '
        'l_username
        '
        Me.l_username.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_username.Location = New System.Drawing.Point(12, 36)
        Me.l_username.Name = "l_username"
        Me.l_username.Size = New System.Drawing.Size(301, 22)
        Me.l_username.TabIndex = 71
        '
        'l_password
        '
        Me.l_password.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_password.Location = New System.Drawing.Point(12, 58)
        Me.l_password.Name = "l_password"
        Me.l_password.Size = New System.Drawing.Size(301, 22)
        Me.l_password.TabIndex = 71
        '
        'l_with_company_since
        '
        Me.l_with_company_since.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_with_company_since.Location = New System.Drawing.Point(12, 80)
        Me.l_with_company_since.Name = "l_with_company_since"
        Me.l_with_company_since.Size = New System.Drawing.Size(301, 22)
        Me.l_with_company_since.TabIndex = 71
        '
        'l_access_level
        '
        Me.l_access_level.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_access_level.Location = New System.Drawing.Point(12, 102)
        Me.l_access_level.Name = "l_access_level"
        Me.l_access_level.Size = New System.Drawing.Size(301, 22)
        Me.l_access_level.TabIndex = 71
        '
        'l_full_name
        '
        Me.l_full_name.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_full_name.Location = New System.Drawing.Point(12, 14)
        Me.l_full_name.Name = "l_full_name"
        Me.l_full_name.Size = New System.Drawing.Size(301, 22)
        Me.l_full_name.TabIndex = 42
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(226, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(209, 22)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Information on this employee"
        '
        't_e_name
        '
        Me.t_e_name.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.t_e_name.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_e_name.Location = New System.Drawing.Point(24, 45)
        Me.t_e_name.MaxLength = 10
        Me.t_e_name.Name = "t_e_name"
        Me.t_e_name.Size = New System.Drawing.Size(189, 28)
        Me.t_e_name.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(203, 22)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Start typing employee name"
        '
        'b_add_user
        '
        Me.b_add_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_add_user.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_add_user.Location = New System.Drawing.Point(167, 241)
        Me.b_add_user.Name = "b_add_user"
        Me.b_add_user.Size = New System.Drawing.Size(84, 27)
        Me.b_add_user.TabIndex = 2
        Me.b_add_user.Text = "Add User"
        Me.b_add_user.UseVisualStyleBackColor = True
        '
        'b_edit_user
        '
        Me.b_edit_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_edit_user.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_edit_user.Location = New System.Drawing.Point(257, 241)
        Me.b_edit_user.Name = "b_edit_user"
        Me.b_edit_user.Size = New System.Drawing.Size(84, 27)
        Me.b_edit_user.TabIndex = 3
        Me.b_edit_user.Text = "Edit User"
        Me.b_edit_user.UseVisualStyleBackColor = True
        '
        'b_remove_user
        '
        Me.b_remove_user.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_remove_user.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_remove_user.Location = New System.Drawing.Point(347, 241)
        Me.b_remove_user.Name = "b_remove_user"
        Me.b_remove_user.Size = New System.Drawing.Size(109, 27)
        Me.b_remove_user.TabIndex = 4
        Me.b_remove_user.Text = "Remove User"
        Me.b_remove_user.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 276)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(173, 22)
        Me.Label5.TabIndex = 50
        Me.Label5.Text = "Employee display name"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(480, 250)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(157, 22)
        Me.Label6.TabIndex = 52
        Me.Label6.Text = "Employee access level"
        '
        'o_manager
        '
        Me.o_manager.AutoSize = True
        Me.o_manager.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o_manager.Location = New System.Drawing.Point(484, 308)
        Me.o_manager.Name = "o_manager"
        Me.o_manager.Size = New System.Drawing.Size(187, 20)
        Me.o_manager.TabIndex = 14
        Me.o_manager.Text = "Administrator/management"
        Me.o_manager.UseVisualStyleBackColor = True
        '
        'o_employee
        '
        Me.o_employee.AutoSize = True
        Me.o_employee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.o_employee.Location = New System.Drawing.Point(484, 282)
        Me.o_employee.Name = "o_employee"
        Me.o_employee.Size = New System.Drawing.Size(88, 20)
        Me.o_employee.TabIndex = 13
        Me.o_employee.Text = "Employee"
        Me.o_employee.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 314)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(148, 22)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "Employee username"
        '
        't_e_username
        '
        Me.t_e_username.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_e_username.Location = New System.Drawing.Point(197, 312)
        Me.t_e_username.MaxLength = 20
        Me.t_e_username.Name = "t_e_username"
        Me.t_e_username.Size = New System.Drawing.Size(172, 28)
        Me.t_e_username.TabIndex = 6
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 352)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 22)
        Me.Label8.TabIndex = 58
        Me.Label8.Text = "Employee password"
        '
        't_e_password
        '
        Me.t_e_password.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_e_password.Location = New System.Drawing.Point(197, 350)
        Me.t_e_password.MaxLength = 20
        Me.t_e_password.Name = "t_e_password"
        Me.t_e_password.Size = New System.Drawing.Size(172, 28)
        Me.t_e_password.TabIndex = 7
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 408)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(692, 22)
        Me.StatusStrip1.TabIndex = 64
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
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Location = New System.Drawing.Point(596, 352)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(84, 27)
        Me.b_exit.TabIndex = 17
        Me.b_exit.Text = "Exit"
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'l_add_edit_user
        '
        Me.l_add_edit_user.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_add_edit_user.ForeColor = System.Drawing.Color.Red
        Me.l_add_edit_user.Location = New System.Drawing.Point(16, 237)
        Me.l_add_edit_user.Name = "l_add_edit_user"
        Me.l_add_edit_user.Size = New System.Drawing.Size(147, 22)
        Me.l_add_edit_user.TabIndex = 71
        '
        'b_save
        '
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.Location = New System.Drawing.Point(378, 352)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(84, 27)
        Me.b_save.TabIndex = 15
        Me.b_save.Text = "Save"
        Me.b_save.UseVisualStyleBackColor = True
        Me.b_save.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(24, 115)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(189, 95)
        Me.ListBox1.TabIndex = 72
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(643, 10)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 75
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'users
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.l_add_edit_user)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.t_e_password)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t_e_username)
        Me.Controls.Add(Me.o_manager)
        Me.Controls.Add(Me.o_employee)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.b_remove_user)
        Me.Controls.Add(Me.b_edit_user)
        Me.Controls.Add(Me.b_add_user)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.t_e_name)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.l_e_name)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.t_e_full_name)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "users"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AotoInvoice Accountant - defining users"
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_e_full_name As System.Windows.Forms.TextBox
    Friend WithEvents l_e_name As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_e_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_full_name As System.Windows.Forms.Label
    Friend WithEvents b_add_user As System.Windows.Forms.Button
    Friend WithEvents b_edit_user As System.Windows.Forms.Button
    Friend WithEvents b_remove_user As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents o_manager As System.Windows.Forms.RadioButton
    Friend WithEvents o_employee As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_e_username As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_e_password As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents l_username As System.Windows.Forms.Label
    Friend WithEvents l_password As System.Windows.Forms.Label
    Friend WithEvents l_with_company_since As System.Windows.Forms.Label
    Friend WithEvents l_access_level As System.Windows.Forms.Label
    Friend WithEvents l_add_edit_user As System.Windows.Forms.Label
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents b_help As System.Windows.Forms.Button
End Class
