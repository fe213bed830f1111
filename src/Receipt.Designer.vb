<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class receipt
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(receipt))
        Me.p_logo = New System.Windows.Forms.PictureBox
        Me.l_company_name = New System.Windows.Forms.Label
        Me.l_address1 = New System.Windows.Forms.Label
        Me.l_address2 = New System.Windows.Forms.Label
        Me.l_phone = New System.Windows.Forms.Label
        Me.l_fax = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.l_amount_paid = New System.Windows.Forms.Label
        Me.l_optional1 = New System.Windows.Forms.Label
        Me.l_optional2 = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_print = New System.Windows.Forms.Button
        Me.PrintReceipt = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.l_email = New System.Windows.Forms.Label
        Me.b_email = New System.Windows.Forms.Button
        Me.l_date = New System.Windows.Forms.Label
        Me.l_owed = New System.Windows.Forms.Label
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'p_logo
        '
        Me.p_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_logo.Image = CType(resources.GetObject("p_logo.Image"), System.Drawing.Image)
        Me.p_logo.InitialImage = Nothing
        Me.p_logo.Location = New System.Drawing.Point(12, 57)
        Me.p_logo.Name = "p_logo"
        Me.p_logo.Size = New System.Drawing.Size(150, 150)
        Me.p_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.p_logo.TabIndex = 38
        Me.p_logo.TabStop = False
        '
        'l_company_name
        '
        Me.l_company_name.Font = New System.Drawing.Font("Monotype Corsiva", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_company_name.ForeColor = System.Drawing.SystemColors.Desktop
        Me.l_company_name.Location = New System.Drawing.Point(80, 9)
        Me.l_company_name.Name = "l_company_name"
        Me.l_company_name.Size = New System.Drawing.Size(547, 45)
        Me.l_company_name.TabIndex = 39
        Me.l_company_name.Text = "AutoInvoice Accountant"
        Me.l_company_name.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_address1
        '
        Me.l_address1.Font = New System.Drawing.Font("Palatino Linotype", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_address1.Location = New System.Drawing.Point(217, 74)
        Me.l_address1.Name = "l_address1"
        Me.l_address1.Size = New System.Drawing.Size(273, 22)
        Me.l_address1.TabIndex = 51
        Me.l_address1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_address2
        '
        Me.l_address2.Font = New System.Drawing.Font("Palatino Linotype", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_address2.Location = New System.Drawing.Point(217, 108)
        Me.l_address2.Name = "l_address2"
        Me.l_address2.Size = New System.Drawing.Size(273, 22)
        Me.l_address2.TabIndex = 52
        Me.l_address2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_phone
        '
        Me.l_phone.Font = New System.Drawing.Font("Palatino Linotype", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_phone.Location = New System.Drawing.Point(229, 142)
        Me.l_phone.Name = "l_phone"
        Me.l_phone.Size = New System.Drawing.Size(248, 22)
        Me.l_phone.TabIndex = 53
        Me.l_phone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_fax
        '
        Me.l_fax.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_fax.Location = New System.Drawing.Point(184, 176)
        Me.l_fax.Name = "l_fax"
        Me.l_fax.Size = New System.Drawing.Size(339, 22)
        Me.l_fax.TabIndex = 54
        Me.l_fax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(109, 252)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(491, 22)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Thank you for your payment. Please keep this receipt for your records. "
        '
        'l_amount_paid
        '
        Me.l_amount_paid.AutoSize = True
        Me.l_amount_paid.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_amount_paid.Location = New System.Drawing.Point(27, 309)
        Me.l_amount_paid.Name = "l_amount_paid"
        Me.l_amount_paid.Size = New System.Drawing.Size(174, 22)
        Me.l_amount_paid.TabIndex = 56
        Me.l_amount_paid.Text = "Amount paid: %amount"
        '
        'l_optional1
        '
        Me.l_optional1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_optional1.Location = New System.Drawing.Point(27, 354)
        Me.l_optional1.Name = "l_optional1"
        Me.l_optional1.Size = New System.Drawing.Size(635, 83)
        Me.l_optional1.TabIndex = 57
        Me.l_optional1.Text = "Optional message"
        '
        'l_optional2
        '
        Me.l_optional2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_optional2.Location = New System.Drawing.Point(27, 437)
        Me.l_optional2.Name = "l_optional2"
        Me.l_optional2.Size = New System.Drawing.Size(519, 128)
        Me.l_optional2.TabIndex = 58
        Me.l_optional2.Text = "Optional___________________________"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.LightGray
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 568)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(706, 22)
        Me.StatusStrip1.TabIndex = 59
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(552, 538)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(138, 27)
        Me.b_cancel.TabIndex = 0
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_print
        '
        Me.b_print.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_print.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_print.Location = New System.Drawing.Point(552, 472)
        Me.b_print.Name = "b_print"
        Me.b_print.Size = New System.Drawing.Size(138, 27)
        Me.b_print.TabIndex = 60
        Me.b_print.Text = "Print"
        Me.b_print.UseVisualStyleBackColor = True
        '
        'PrintReceipt
        '
        Me.PrintReceipt.Form = Me
        Me.PrintReceipt.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintReceipt.PrinterSettings = CType(resources.GetObject("PrintReceipt.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintReceipt.PrintFileName = Nothing
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.AllowMargins = False
        '
        'l_email
        '
        Me.l_email.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_email.Location = New System.Drawing.Point(125, 210)
        Me.l_email.Name = "l_email"
        Me.l_email.Size = New System.Drawing.Size(457, 22)
        Me.l_email.TabIndex = 61
        Me.l_email.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_email
        '
        Me.b_email.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_email.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_email.Location = New System.Drawing.Point(552, 505)
        Me.b_email.Name = "b_email"
        Me.b_email.Size = New System.Drawing.Size(138, 27)
        Me.b_email.TabIndex = 62
        Me.b_email.Text = "Send email receipt"
        Me.b_email.UseVisualStyleBackColor = True
        '
        'l_date
        '
        Me.l_date.AutoSize = True
        Me.l_date.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_date.Location = New System.Drawing.Point(27, 287)
        Me.l_date.Name = "l_date"
        Me.l_date.Size = New System.Drawing.Size(92, 22)
        Me.l_date.TabIndex = 63
        Me.l_date.Text = "Date: %date"
        '
        'l_owed
        '
        Me.l_owed.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_owed.Location = New System.Drawing.Point(256, 309)
        Me.l_owed.Name = "l_owed"
        Me.l_owed.Size = New System.Drawing.Size(360, 22)
        Me.l_owed.TabIndex = 64
        '
        'receipt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(706, 590)
        Me.ControlBox = False
        Me.Controls.Add(Me.l_owed)
        Me.Controls.Add(Me.l_date)
        Me.Controls.Add(Me.b_email)
        Me.Controls.Add(Me.l_email)
        Me.Controls.Add(Me.b_print)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.l_optional2)
        Me.Controls.Add(Me.l_optional1)
        Me.Controls.Add(Me.l_amount_paid)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.l_fax)
        Me.Controls.Add(Me.l_phone)
        Me.Controls.Add(Me.l_address2)
        Me.Controls.Add(Me.l_address1)
        Me.Controls.Add(Me.p_logo)
        Me.Controls.Add(Me.l_company_name)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "receipt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Receipt of payment"
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents p_logo As System.Windows.Forms.PictureBox
    Friend WithEvents l_company_name As System.Windows.Forms.Label
    Friend WithEvents l_address1 As System.Windows.Forms.Label
    Friend WithEvents l_address2 As System.Windows.Forms.Label
    Friend WithEvents l_phone As System.Windows.Forms.Label
    Friend WithEvents l_fax As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_amount_paid As System.Windows.Forms.Label
    Friend WithEvents l_optional1 As System.Windows.Forms.Label
    Friend WithEvents l_optional2 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_print As System.Windows.Forms.Button
    Friend WithEvents PrintReceipt As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents l_email As System.Windows.Forms.Label
    Friend WithEvents b_email As System.Windows.Forms.Button
    Friend WithEvents l_date As System.Windows.Forms.Label
    Friend WithEvents l_owed As System.Windows.Forms.Label
End Class
