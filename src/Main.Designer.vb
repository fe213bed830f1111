<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_about As System.Windows.Forms.Button
    Friend WithEvents b_settings As System.Windows.Forms.Button
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents status As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents b_create_invoice As System.Windows.Forms.Button
    Friend WithEvents b_view_existing_invoice As System.Windows.Forms.Button
    Friend WithEvents b_accounts_payable As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_business_profile As System.Windows.Forms.Button
    Friend WithEvents b_client_profile As System.Windows.Forms.Button
    Friend WithEvents b_users As System.Windows.Forms.Button
    Friend WithEvents b_login As System.Windows.Forms.Button
    Friend WithEvents b_inventory As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents l_cuser As System.Windows.Forms.Label
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    ''' <summary>
    ''' Created with components, so it is disposed with the form; it fires every 50 seconds.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents b_view_company_revenue As System.Windows.Forms.Button
    Friend WithEvents l_cusername As System.Windows.Forms.Label

    ''' <summary>
    ''' With this flag, RemoveMenu reads nPosition as a zero-based position, not a command ID, so
    ''' the positions of later items shift down after each removal.
    ''' </summary>
    Private Const MF_BYPOSITION = &H400
    Private Const MF_REMOVE = &H1000

    ''' <summary>
    ''' Changes to the system menu do not show until the menu bar is redrawn.
    ''' </summary>
    Private Declare Function DrawMenuBar Lib "user32.dll" (ByVal hwnd As IntPtr) As IntPtr

    ''' <summary>
    ''' A bRevert of 0 returns the window's own modifiable copy of the system menu; a nonzero value
    ''' resets it to the default.
    ''' </summary>
    Private Declare Function GetSystemMenu Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal bRevert As Integer) As IntPtr

    Private Declare Function GetMenuItemCount Lib "user32.dll" (ByVal hMenu As IntPtr) As Integer

    Private Declare Function RemoveMenu Lib "user32.dll" (ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' A false disposing means finalization, where managed components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_about = New System.Windows.Forms.Button
        Me.b_settings = New System.Windows.Forms.Button
        Me.b_exit = New System.Windows.Forms.Button
        Me.status = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.b_create_invoice = New System.Windows.Forms.Button
        Me.b_view_existing_invoice = New System.Windows.Forms.Button
        Me.b_accounts_payable = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.b_business_profile = New System.Windows.Forms.Button
        Me.b_client_profile = New System.Windows.Forms.Button
        Me.b_users = New System.Windows.Forms.Button
        Me.b_login = New System.Windows.Forms.Button
        Me.b_inventory = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.l_cuser = New System.Windows.Forms.Label
        Me.b_help = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.b_view_company_revenue = New System.Windows.Forms.Button
        Me.l_cusername = New System.Windows.Forms.Label
        Me.status.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Monotype Corsiva", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label1.Location = New System.Drawing.Point(88, -2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(462, 45)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "AutoInvoice Accountant"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_about
        '
        Me.b_about.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_about.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_about.Location = New System.Drawing.Point(12, 368)
        Me.b_about.Name = "b_about"
        Me.b_about.Size = New System.Drawing.Size(117, 30)
        Me.b_about.TabIndex = 9
        Me.b_about.Text = "About"
        Me.b_about.UseVisualStyleBackColor = True
        '
        'b_settings
        '
        Me.b_settings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_settings.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_settings.Location = New System.Drawing.Point(12, 404)
        Me.b_settings.Name = "b_settings"
        Me.b_settings.Size = New System.Drawing.Size(117, 30)
        Me.b_settings.TabIndex = 10
        Me.b_settings.Text = "Settings"
        Me.b_settings.UseVisualStyleBackColor = True
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_exit.Location = New System.Drawing.Point(568, 369)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(82, 65)
        Me.b_exit.TabIndex = 15
        Me.b_exit.Text = "Exit"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'status
        '
        Me.status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.status.Location = New System.Drawing.Point(0, 454)
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(662, 22)
        Me.status.TabIndex = 4
        Me.status.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(341, 17)
        Me.ToolStripStatusLabel1.Text = "AutoInvoice Accountant Copyright © 2008 Bluefield Software Ltd."
        '
        'b_create_invoice
        '
        Me.b_create_invoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_create_invoice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_create_invoice.Location = New System.Drawing.Point(306, 231)
        Me.b_create_invoice.Name = "b_create_invoice"
        Me.b_create_invoice.Size = New System.Drawing.Size(262, 30)
        Me.b_create_invoice.TabIndex = 5
        Me.b_create_invoice.Text = "Create New Invoice"
        Me.b_create_invoice.UseVisualStyleBackColor = True
        '
        'b_view_existing_invoice
        '
        Me.b_view_existing_invoice.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_view_existing_invoice.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_view_existing_invoice.Location = New System.Drawing.Point(306, 266)
        Me.b_view_existing_invoice.Name = "b_view_existing_invoice"
        Me.b_view_existing_invoice.Size = New System.Drawing.Size(262, 30)
        Me.b_view_existing_invoice.TabIndex = 6
        Me.b_view_existing_invoice.Text = "View Existing Invoice"
        Me.b_view_existing_invoice.UseVisualStyleBackColor = True
        '
        'b_accounts_payable
        '
        Me.b_accounts_payable.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_accounts_payable.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_accounts_payable.Location = New System.Drawing.Point(306, 196)
        Me.b_accounts_payable.Name = "b_accounts_payable"
        Me.b_accounts_payable.Size = New System.Drawing.Size(262, 30)
        Me.b_accounts_payable.TabIndex = 4
        Me.b_accounts_payable.Text = "Accounts Payable"
        Me.b_accounts_payable.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 123)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 231)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_business_profile
        '
        Me.b_business_profile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_business_profile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_business_profile.Location = New System.Drawing.Point(306, 56)
        Me.b_business_profile.Name = "b_business_profile"
        Me.b_business_profile.Size = New System.Drawing.Size(262, 30)
        Me.b_business_profile.TabIndex = 0
        Me.b_business_profile.Text = "Your Business Profile"
        Me.b_business_profile.UseVisualStyleBackColor = True
        '
        'b_client_profile
        '
        Me.b_client_profile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_client_profile.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_client_profile.Location = New System.Drawing.Point(306, 126)
        Me.b_client_profile.Name = "b_client_profile"
        Me.b_client_profile.Size = New System.Drawing.Size(262, 30)
        Me.b_client_profile.TabIndex = 2
        Me.b_client_profile.Text = "Edit Client Profiles"
        Me.b_client_profile.UseVisualStyleBackColor = True
        '
        'b_users
        '
        Me.b_users.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_users.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_users.Location = New System.Drawing.Point(306, 301)
        Me.b_users.Name = "b_users"
        Me.b_users.Size = New System.Drawing.Size(262, 30)
        Me.b_users.TabIndex = 7
        Me.b_users.Text = "Add/Edit/Remove Users"
        Me.b_users.UseVisualStyleBackColor = True
        '
        'b_login
        '
        Me.b_login.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_login.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_login.Location = New System.Drawing.Point(306, 336)
        Me.b_login.Name = "b_login"
        Me.b_login.Size = New System.Drawing.Size(262, 30)
        Me.b_login.TabIndex = 8
        Me.b_login.Text = "Logout"
        Me.b_login.UseVisualStyleBackColor = True
        '
        'b_inventory
        '
        Me.b_inventory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_inventory.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_inventory.Location = New System.Drawing.Point(306, 161)
        Me.b_inventory.Name = "b_inventory"
        Me.b_inventory.Size = New System.Drawing.Size(262, 30)
        Me.b_inventory.TabIndex = 3
        Me.b_inventory.Text = "View/Manage Inventory"
        Me.b_inventory.UseVisualStyleBackColor = True
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(12, 91)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(288, 29)
        Me.DateTimePicker1.TabIndex = 13
        '
        'l_cuser
        '
        Me.l_cuser.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_cuser.ForeColor = System.Drawing.SystemColors.Desktop
        Me.l_cuser.Location = New System.Drawing.Point(182, 432)
        Me.l_cuser.Name = "l_cuser"
        Me.l_cuser.Size = New System.Drawing.Size(129, 22)
        Me.l_cuser.TabIndex = 13
        Me.l_cuser.Text = "Current User:"
        Me.l_cuser.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(613, 12)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 14
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("Monotype Corsiva", 21.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.SystemColors.MenuHighlight
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 56)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(288, 35)
        Me.LinkLabel1.TabIndex = 12
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "View/Manage Schedules"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 50000
        '
        'b_view_company_revenue
        '
        Me.b_view_company_revenue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_view_company_revenue.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_view_company_revenue.Location = New System.Drawing.Point(306, 91)
        Me.b_view_company_revenue.Name = "b_view_company_revenue"
        Me.b_view_company_revenue.Size = New System.Drawing.Size(262, 30)
        Me.b_view_company_revenue.TabIndex = 1
        Me.b_view_company_revenue.Text = "View Your Business Revenue"
        Me.b_view_company_revenue.UseVisualStyleBackColor = True
        '
        'l_cusername
        '
        Me.l_cusername.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_cusername.ForeColor = System.Drawing.SystemColors.Desktop
        Me.l_cusername.Location = New System.Drawing.Point(317, 432)
        Me.l_cusername.Name = "l_cusername"
        Me.l_cusername.Size = New System.Drawing.Size(129, 22)
        Me.l_cusername.TabIndex = 16
        Me.l_cusername.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(662, 476)
        Me.Controls.Add(Me.l_cusername)
        Me.Controls.Add(Me.b_view_company_revenue)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.l_cuser)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.b_inventory)
        Me.Controls.Add(Me.b_login)
        Me.Controls.Add(Me.b_users)
        Me.Controls.Add(Me.b_client_profile)
        Me.Controls.Add(Me.b_business_profile)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_accounts_payable)
        Me.Controls.Add(Me.b_view_existing_invoice)
        Me.Controls.Add(Me.b_create_invoice)
        Me.Controls.Add(Me.status)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.b_settings)
        Me.Controls.Add(Me.b_about)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant 2008"
        Me.status.ResumeLayout(False)
        Me.status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
