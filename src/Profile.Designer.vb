<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class profile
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(profile))
        Me.t_company_name = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_address1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_address2 = New System.Windows.Forms.TextBox
        Me.t_phone = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_fax = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_email = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.p_logo = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel
        Me.b_ok = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.b_help = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        't_company_name
        '
        Me.t_company_name.Location = New System.Drawing.Point(174, 112)
        Me.t_company_name.MaxLength = 30
        Me.t_company_name.Name = "t_company_name"
        Me.t_company_name.Size = New System.Drawing.Size(160, 20)
        Me.t_company_name.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(13, 109)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 22)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Company name"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(28, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(583, 49)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Please enter your company's information as you would like it to appear on envelop" & _
            "es, invoices, and receipts for your clients."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        't_address1
        '
        Me.t_address1.Location = New System.Drawing.Point(174, 146)
        Me.t_address1.MaxLength = 30
        Me.t_address1.Name = "t_address1"
        Me.t_address1.Size = New System.Drawing.Size(160, 20)
        Me.t_address1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(13, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(133, 22)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Company address"
        '
        't_address2
        '
        Me.t_address2.Location = New System.Drawing.Point(174, 180)
        Me.t_address2.MaxLength = 30
        Me.t_address2.Name = "t_address2"
        Me.t_address2.Size = New System.Drawing.Size(160, 20)
        Me.t_address2.TabIndex = 2
        '
        't_phone
        '
        Me.t_phone.Location = New System.Drawing.Point(174, 214)
        Me.t_phone.MaxLength = 20
        Me.t_phone.Name = "t_phone"
        Me.t_phone.Size = New System.Drawing.Size(160, 20)
        Me.t_phone.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(13, 211)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 22)
        Me.Label4.TabIndex = 30
        Me.Label4.Text = "Company phone"
        '
        't_fax
        '
        Me.t_fax.Location = New System.Drawing.Point(174, 248)
        Me.t_fax.MaxLength = 20
        Me.t_fax.Name = "t_fax"
        Me.t_fax.Size = New System.Drawing.Size(160, 20)
        Me.t_fax.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(13, 245)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 22)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Company fax"
        '
        't_email
        '
        Me.t_email.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_email.Location = New System.Drawing.Point(174, 282)
        Me.t_email.MaxLength = 50
        Me.t_email.Name = "t_email"
        Me.t_email.Size = New System.Drawing.Size(160, 20)
        Me.t_email.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 279)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(130, 22)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "Company e-mail*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(376, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 22)
        Me.Label7.TabIndex = 36
        Me.Label7.Text = "Company logo"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'p_logo
        '
        Me.p_logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_logo.Image = CType(resources.GetObject("p_logo.Image"), System.Drawing.Image)
        Me.p_logo.InitialImage = Nothing
        Me.p_logo.Location = New System.Drawing.Point(360, 130)
        Me.p_logo.Name = "p_logo"
        Me.p_logo.Size = New System.Drawing.Size(150, 150)
        Me.p_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.p_logo.TabIndex = 37
        Me.p_logo.TabStop = False
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(527, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(137, 210)
        Me.Label8.TabIndex = 38
        Me.Label8.Text = "If you have trouble with the logo, please contact Rentavo Computer Corp. We cha" & _
            "rge only $5 to design or edit your logo for this program."
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "gif"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 381)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(671, 22)
        Me.StatusStrip1.TabIndex = 39
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(400, 338)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(110, 27)
        Me.b_ok.TabIndex = 6
        Me.b_ok.Text = "Ok"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(538, 338)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(110, 27)
        Me.b_cancel.TabIndex = 7
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(13, 177)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 22)
        Me.Label9.TabIndex = 40
        Me.Label9.Text = "City/State/Zip"
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(627, 22)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 41
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 305)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(358, 66)
        Me.Label10.TabIndex = 42
        Me.Label10.Text = "*Please be sure to setup outgoing (smtp), port, username, and password in setting" & _
            "s in order to use e-mailing in this system."
        '
        'profile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(671, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.p_logo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.t_email)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.t_fax)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.t_phone)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.t_address2)
        Me.Controls.Add(Me.t_address1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.t_company_name)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "profile"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant"
        Me.TopMost = True
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t_company_name As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_address1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_address2 As System.Windows.Forms.TextBox
    Friend WithEvents t_phone As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_fax As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_email As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents p_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
