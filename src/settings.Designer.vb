<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.r_invoice_logo_no = New System.Windows.Forms.RadioButton
        Me.r_invoice_logo_yes = New System.Windows.Forms.RadioButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.l_optional1 = New System.Windows.Forms.Label
        Me.t_optional1 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.l_optional2 = New System.Windows.Forms.Label
        Me.t_optional2 = New System.Windows.Forms.TextBox
        Me.b_save = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_inv_printouts = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_tax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.c_rec_print = New System.Windows.Forms.CheckBox
        Me.c_inv_print = New System.Windows.Forms.CheckBox
        Me.b_help = New System.Windows.Forms.Button
        Me.link_OpenFolder = New System.Windows.Forms.LinkLabel
        Me.link_updater = New System.Windows.Forms.LinkLabel
        Me.c_EmailLogo = New System.Windows.Forms.CheckBox
        Me.c_StoreExpense = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_password = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.t_username = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_port = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_smtp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox6.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.r_invoice_logo_no)
        Me.GroupBox6.Controls.Add(Me.r_invoice_logo_yes)
        Me.GroupBox6.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(25, 21)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(259, 60)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Print company logo on printouts"
        '
        'r_invoice_logo_no
        '
        Me.r_invoice_logo_no.AutoSize = True
        Me.r_invoice_logo_no.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_invoice_logo_no.Location = New System.Drawing.Point(80, 28)
        Me.r_invoice_logo_no.Name = "r_invoice_logo_no"
        Me.r_invoice_logo_no.Size = New System.Drawing.Size(44, 20)
        Me.r_invoice_logo_no.TabIndex = 1
        Me.r_invoice_logo_no.Text = "No"
        Me.r_invoice_logo_no.UseVisualStyleBackColor = True
        '
        'r_invoice_logo_yes
        '
        Me.r_invoice_logo_yes.AutoSize = True
        Me.r_invoice_logo_yes.Checked = True
        Me.r_invoice_logo_yes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_invoice_logo_yes.Location = New System.Drawing.Point(14, 28)
        Me.r_invoice_logo_yes.Name = "r_invoice_logo_yes"
        Me.r_invoice_logo_yes.Size = New System.Drawing.Size(50, 20)
        Me.r_invoice_logo_yes.TabIndex = 0
        Me.r_invoice_logo_yes.TabStop = True
        Me.r_invoice_logo_yes.Text = "Yes"
        Me.r_invoice_logo_yes.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 487)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(722, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'l_optional1
        '
        Me.l_optional1.AutoSize = True
        Me.l_optional1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_optional1.Location = New System.Drawing.Point(10, 21)
        Me.l_optional1.Name = "l_optional1"
        Me.l_optional1.Size = New System.Drawing.Size(279, 22)
        Me.l_optional1.TabIndex = 58
        Me.l_optional1.Text = "Optional message 1 (300 characters left)"
        '
        't_optional1
        '
        Me.t_optional1.Location = New System.Drawing.Point(14, 46)
        Me.t_optional1.MaxLength = 300
        Me.t_optional1.Multiline = True
        Me.t_optional1.Name = "t_optional1"
        Me.t_optional1.Size = New System.Drawing.Size(275, 25)
        Me.t_optional1.TabIndex = 59
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.l_optional2)
        Me.GroupBox7.Controls.Add(Me.t_optional2)
        Me.GroupBox7.Controls.Add(Me.l_optional1)
        Me.GroupBox7.Controls.Add(Me.t_optional1)
        Me.GroupBox7.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(25, 165)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(301, 135)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Receipt messages (optional)"
        '
        'l_optional2
        '
        Me.l_optional2.AutoSize = True
        Me.l_optional2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_optional2.Location = New System.Drawing.Point(10, 76)
        Me.l_optional2.Name = "l_optional2"
        Me.l_optional2.Size = New System.Drawing.Size(279, 22)
        Me.l_optional2.TabIndex = 60
        Me.l_optional2.Text = "Optional message 2 (300 characters left)"
        '
        't_optional2
        '
        Me.t_optional2.Location = New System.Drawing.Point(14, 101)
        Me.t_optional2.MaxLength = 300
        Me.t_optional2.Multiline = True
        Me.t_optional2.Name = "t_optional2"
        Me.t_optional2.Size = New System.Drawing.Size(275, 25)
        Me.t_optional2.TabIndex = 61
        '
        'b_save
        '
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.Location = New System.Drawing.Point(458, 457)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(110, 27)
        Me.b_save.TabIndex = 8
        Me.b_save.Text = "Save"
        Me.b_save.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(600, 457)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(110, 27)
        Me.b_cancel.TabIndex = 9
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(414, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 50)
        Me.Label3.TabIndex = 65
        Me.Label3.Text = "Number of invoice printouts"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l_inv_printouts
        '
        Me.l_inv_printouts.FormattingEnabled = True
        Me.l_inv_printouts.Items.AddRange(New Object() {"1", "2", "3"})
        Me.l_inv_printouts.Location = New System.Drawing.Point(556, 12)
        Me.l_inv_printouts.Name = "l_inv_printouts"
        Me.l_inv_printouts.Size = New System.Drawing.Size(64, 43)
        Me.l_inv_printouts.TabIndex = 66
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(290, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 22)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "Current tax rate"
        '
        't_tax
        '
        Me.t_tax.Location = New System.Drawing.Point(321, 34)
        Me.t_tax.MaxLength = 5
        Me.t_tax.Name = "t_tax"
        Me.t_tax.Size = New System.Drawing.Size(30, 20)
        Me.t_tax.TabIndex = 68
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(357, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 22)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "%"
        '
        'c_rec_print
        '
        Me.c_rec_print.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_rec_print.Location = New System.Drawing.Point(235, 96)
        Me.c_rec_print.Name = "c_rec_print"
        Me.c_rec_print.Size = New System.Drawing.Size(209, 63)
        Me.c_rec_print.TabIndex = 73
        Me.c_rec_print.Text = "Check this box if you want to make a receipt printout even if you send it by emai" & _
            "l."
        Me.c_rec_print.UseVisualStyleBackColor = True
        '
        'c_inv_print
        '
        Me.c_inv_print.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_inv_print.Location = New System.Drawing.Point(25, 96)
        Me.c_inv_print.Name = "c_inv_print"
        Me.c_inv_print.Size = New System.Drawing.Size(204, 63)
        Me.c_inv_print.TabIndex = 74
        Me.c_inv_print.Text = "Check this box if you want to make an invoice printout even if you send it by ema" & _
            "il."
        Me.c_inv_print.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(673, 12)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 75
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'link_OpenFolder
        '
        Me.link_OpenFolder.AutoSize = True
        Me.link_OpenFolder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.link_OpenFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.link_OpenFolder.Location = New System.Drawing.Point(346, 220)
        Me.link_OpenFolder.Name = "link_OpenFolder"
        Me.link_OpenFolder.Size = New System.Drawing.Size(285, 16)
        Me.link_OpenFolder.TabIndex = 76
        Me.link_OpenFolder.TabStop = True
        Me.link_OpenFolder.Text = "Open the folder this program uses to store data"
        '
        'link_updater
        '
        Me.link_updater.AutoSize = True
        Me.link_updater.Cursor = System.Windows.Forms.Cursors.Hand
        Me.link_updater.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.link_updater.Location = New System.Drawing.Point(434, 247)
        Me.link_updater.Name = "link_updater"
        Me.link_updater.Size = New System.Drawing.Size(116, 16)
        Me.link_updater.TabIndex = 78
        Me.link_updater.TabStop = True
        Me.link_updater.Text = "Check for updates"
        '
        'c_EmailLogo
        '
        Me.c_EmailLogo.Checked = True
        Me.c_EmailLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.c_EmailLogo.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_EmailLogo.Location = New System.Drawing.Point(332, 165)
        Me.c_EmailLogo.Name = "c_EmailLogo"
        Me.c_EmailLogo.Size = New System.Drawing.Size(378, 43)
        Me.c_EmailLogo.TabIndex = 79
        Me.c_EmailLogo.Text = "Check this box if you want to send your company logo with direct client e-mails."
        Me.c_EmailLogo.UseVisualStyleBackColor = True
        '
        'c_StoreExpense
        '
        Me.c_StoreExpense.Checked = True
        Me.c_StoreExpense.CheckState = System.Windows.Forms.CheckState.Checked
        Me.c_StoreExpense.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_StoreExpense.Location = New System.Drawing.Point(450, 96)
        Me.c_StoreExpense.Name = "c_StoreExpense"
        Me.c_StoreExpense.Size = New System.Drawing.Size(260, 63)
        Me.c_StoreExpense.TabIndex = 80
        Me.c_StoreExpense.Text = "Check this box if you want to store inventory item cost (your cost) as a business" & _
            " expense."
        Me.c_StoreExpense.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.t_password)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.t_username)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.t_port)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.t_smtp)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(25, 307)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(685, 144)
        Me.GroupBox1.TabIndex = 81
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "E-Mail Setup (you should use the settings for the e-mail you intend to use for th" & _
            "is program - your company e-mail address.)"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(437, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(242, 125)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "We recommend using gmail due to its extremely high reliability. Be sure your messa" & _
            "ges do not look like spam or your account will get deleted."
        '
        't_password
        '
        Me.t_password.Location = New System.Drawing.Point(230, 98)
        Me.t_password.MaxLength = 30
        Me.t_password.Multiline = True
        Me.t_password.Name = "t_password"
        Me.t_password.Size = New System.Drawing.Size(201, 25)
        Me.t_password.TabIndex = 68
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(226, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 22)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "password"
        '
        't_username
        '
        Me.t_username.Location = New System.Drawing.Point(230, 41)
        Me.t_username.MaxLength = 30
        Me.t_username.Multiline = True
        Me.t_username.Name = "t_username"
        Me.t_username.Size = New System.Drawing.Size(201, 25)
        Me.t_username.TabIndex = 66
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(226, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 22)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "username"
        '
        't_port
        '
        Me.t_port.Location = New System.Drawing.Point(14, 98)
        Me.t_port.MaxLength = 10
        Me.t_port.Multiline = True
        Me.t_port.Name = "t_port"
        Me.t_port.Size = New System.Drawing.Size(201, 25)
        Me.t_port.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(211, 22)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "PORT (gmail uses 465 or 587)"
        '
        't_smtp
        '
        Me.t_smtp.Location = New System.Drawing.Point(14, 41)
        Me.t_smtp.MaxLength = 30
        Me.t_smtp.Multiline = True
        Me.t_smtp.Name = "t_smtp"
        Me.t_smtp.Size = New System.Drawing.Size(201, 25)
        Me.t_smtp.TabIndex = 62
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(10, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(205, 22)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "SMTP (e.g. smtp.gmail.com)"
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(722, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.c_StoreExpense)
        Me.Controls.Add(Me.c_EmailLogo)
        Me.Controls.Add(Me.link_updater)
        Me.Controls.Add(Me.link_OpenFolder)
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.c_inv_print)
        Me.Controls.Add(Me.c_rec_print)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.t_tax)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.l_inv_printouts)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant - Settings"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents r_invoice_logo_no As System.Windows.Forms.RadioButton
    Friend WithEvents r_invoice_logo_yes As System.Windows.Forms.RadioButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents l_optional1 As System.Windows.Forms.Label
    Friend WithEvents t_optional1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents l_optional2 As System.Windows.Forms.Label
    Friend WithEvents t_optional2 As System.Windows.Forms.TextBox
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_inv_printouts As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_tax As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents c_rec_print As System.Windows.Forms.CheckBox
    Friend WithEvents c_inv_print As System.Windows.Forms.CheckBox
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents link_OpenFolder As System.Windows.Forms.LinkLabel
    Friend WithEvents link_updater As System.Windows.Forms.LinkLabel
    Friend WithEvents c_EmailLogo As System.Windows.Forms.CheckBox
    Friend WithEvents c_StoreExpense As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_port As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_smtp As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_password As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_username As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
