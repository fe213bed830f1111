<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class accounts_payable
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(accounts_payable))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.l_company = New System.Windows.Forms.ListBox()
        Me.t_comp_name = New System.Windows.Forms.TextBox()
        Me.t_pmt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.b_pmt_ok = New System.Windows.Forms.Button()
        Me.l_client_owes = New System.Windows.Forms.Label()
        Me.b_refund_ok = New System.Windows.Forms.Button()
        Me.t_clnt_refund = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.t_refund_dtls = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.t_pmt_details = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.l_client_last_pmnt = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.l_st_flagged = New System.Windows.Forms.Label()
        Me.l_st_poor = New System.Windows.Forms.Label()
        Me.l_st_fair = New System.Windows.Forms.Label()
        Me.l_st_good = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.b_st_flagged = New System.Windows.Forms.Button()
        Me.b_st_poor = New System.Windows.Forms.Button()
        Me.b_st_fair = New System.Windows.Forms.Button()
        Me.b_st_good = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.b_exit = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Info = New System.Windows.Forms.ToolStripStatusLabel()
        Me.l_client_name = New System.Windows.Forms.Label()
        Me.t_misc_info = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.b_misc = New System.Windows.Forms.Button()
        Me.b_help = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Begin by typing a company name"
        '
        'l_company
        '
        Me.l_company.FormattingEnabled = True
        Me.l_company.Location = New System.Drawing.Point(12, 98)
        Me.l_company.Name = "l_company"
        Me.l_company.ScrollAlwaysVisible = True
        Me.l_company.Size = New System.Drawing.Size(238, 134)
        Me.l_company.Sorted = True
        Me.l_company.TabIndex = 1
        '
        't_comp_name
        '
        Me.t_comp_name.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_comp_name.Location = New System.Drawing.Point(12, 55)
        Me.t_comp_name.Name = "t_comp_name"
        Me.t_comp_name.Size = New System.Drawing.Size(238, 20)
        Me.t_comp_name.TabIndex = 0
        '
        't_pmt
        '
        Me.t_pmt.Location = New System.Drawing.Point(186, 14)
        Me.t_pmt.MaxLength = 8
        Me.t_pmt.Name = "t_pmt"
        Me.t_pmt.Size = New System.Drawing.Size(86, 20)
        Me.t_pmt.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(177, 22)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Client payment received"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_pmt_ok
        '
        Me.b_pmt_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_pmt_ok.Location = New System.Drawing.Point(328, 66)
        Me.b_pmt_ok.Name = "b_pmt_ok"
        Me.b_pmt_ok.Size = New System.Drawing.Size(47, 20)
        Me.b_pmt_ok.TabIndex = 2
        Me.b_pmt_ok.Text = "Ok"
        Me.b_pmt_ok.UseVisualStyleBackColor = True
        '
        'l_client_owes
        '
        Me.l_client_owes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_client_owes.ForeColor = System.Drawing.Color.Blue
        Me.l_client_owes.Location = New System.Drawing.Point(279, 30)
        Me.l_client_owes.Name = "l_client_owes"
        Me.l_client_owes.Size = New System.Drawing.Size(371, 22)
        Me.l_client_owes.TabIndex = 6
        '
        'b_refund_ok
        '
        Me.b_refund_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_refund_ok.Location = New System.Drawing.Point(328, 124)
        Me.b_refund_ok.Name = "b_refund_ok"
        Me.b_refund_ok.Size = New System.Drawing.Size(47, 20)
        Me.b_refund_ok.TabIndex = 2
        Me.b_refund_ok.Text = "Ok"
        Me.b_refund_ok.UseVisualStyleBackColor = True
        '
        't_clnt_refund
        '
        Me.t_clnt_refund.Location = New System.Drawing.Point(158, 14)
        Me.t_clnt_refund.MaxLength = 8
        Me.t_clnt_refund.Name = "t_clnt_refund"
        Me.t_clnt_refund.Size = New System.Drawing.Size(96, 20)
        Me.t_clnt_refund.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 22)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Issue client refund of"
        '
        't_refund_dtls
        '
        Me.t_refund_dtls.Location = New System.Drawing.Point(134, 45)
        Me.t_refund_dtls.MaxLength = 50
        Me.t_refund_dtls.Name = "t_refund_dtls"
        Me.t_refund_dtls.Size = New System.Drawing.Size(241, 20)
        Me.t_refund_dtls.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 22)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Details of refund"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.t_pmt_details)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.t_pmt)
        Me.Panel1.Controls.Add(Me.b_pmt_ok)
        Me.Panel1.Location = New System.Drawing.Point(283, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(390, 95)
        Me.Panel1.TabIndex = 2
        '
        't_pmt_details
        '
        Me.t_pmt_details.Location = New System.Drawing.Point(147, 40)
        Me.t_pmt_details.MaxLength = 50
        Me.t_pmt_details.Name = "t_pmt_details"
        Me.t_pmt_details.Size = New System.Drawing.Size(228, 20)
        Me.t_pmt_details.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(138, 22)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Details of payment"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.t_refund_dtls)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.t_clnt_refund)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.b_refund_ok)
        Me.Panel2.Location = New System.Drawing.Point(283, 156)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(390, 167)
        Me.Panel2.TabIndex = 3
        '
        'l_client_last_pmnt
        '
        Me.l_client_last_pmnt.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_client_last_pmnt.ForeColor = System.Drawing.Color.Blue
        Me.l_client_last_pmnt.Location = New System.Drawing.Point(13, 250)
        Me.l_client_last_pmnt.Name = "l_client_last_pmnt"
        Me.l_client_last_pmnt.Size = New System.Drawing.Size(227, 51)
        Me.l_client_last_pmnt.TabIndex = 14
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.l_st_flagged)
        Me.Panel3.Controls.Add(Me.l_st_poor)
        Me.Panel3.Controls.Add(Me.l_st_fair)
        Me.Panel3.Controls.Add(Me.l_st_good)
        Me.Panel3.Location = New System.Drawing.Point(283, 370)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(390, 138)
        Me.Panel3.TabIndex = 15
        '
        'l_st_flagged
        '
        Me.l_st_flagged.AutoSize = True
        Me.l_st_flagged.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.Label7.Location = New System.Drawing.Point(279, 345)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(199, 22)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Current satus code for client"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.b_st_flagged)
        Me.Panel4.Controls.Add(Me.b_st_poor)
        Me.Panel4.Controls.Add(Me.b_st_fair)
        Me.Panel4.Controls.Add(Me.b_st_good)
        Me.Panel4.Location = New System.Drawing.Point(12, 326)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(258, 51)
        Me.Panel4.TabIndex = 4
        '
        'b_st_flagged
        '
        Me.b_st_flagged.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_st_flagged.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_st_flagged.Location = New System.Drawing.Point(187, 13)
        Me.b_st_flagged.Name = "b_st_flagged"
        Me.b_st_flagged.Size = New System.Drawing.Size(61, 27)
        Me.b_st_flagged.TabIndex = 3
        Me.b_st_flagged.Text = "flagged"
        Me.b_st_flagged.UseVisualStyleBackColor = True
        '
        'b_st_poor
        '
        Me.b_st_poor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_st_poor.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_st_poor.Location = New System.Drawing.Point(126, 13)
        Me.b_st_poor.Name = "b_st_poor"
        Me.b_st_poor.Size = New System.Drawing.Size(55, 27)
        Me.b_st_poor.TabIndex = 2
        Me.b_st_poor.Text = "poor"
        Me.b_st_poor.UseVisualStyleBackColor = True
        '
        'b_st_fair
        '
        Me.b_st_fair.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_st_fair.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_st_fair.Location = New System.Drawing.Point(65, 12)
        Me.b_st_fair.Name = "b_st_fair"
        Me.b_st_fair.Size = New System.Drawing.Size(55, 27)
        Me.b_st_fair.TabIndex = 1
        Me.b_st_fair.Text = "fair"
        Me.b_st_fair.UseVisualStyleBackColor = True
        '
        'b_st_good
        '
        Me.b_st_good.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_st_good.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_st_good.Location = New System.Drawing.Point(4, 12)
        Me.b_st_good.Name = "b_st_good"
        Me.b_st_good.Size = New System.Drawing.Size(55, 27)
        Me.b_st_good.TabIndex = 0
        Me.b_st_good.Text = "good"
        Me.b_st_good.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 301)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(204, 22)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Change status code for client"
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Location = New System.Drawing.Point(612, 514)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(61, 27)
        Me.b_exit.TabIndex = 6
        Me.b_exit.Text = "Exit"
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 553)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(708, 22)
        Me.StatusStrip1.TabIndex = 20
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Info
        '
        Me.Info.Name = "Info"
        Me.Info.Size = New System.Drawing.Size(111, 17)
        Me.Info.Text = "ToolStripStatusLabel1"
        '
        'l_client_name
        '
        Me.l_client_name.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_client_name.ForeColor = System.Drawing.Color.Blue
        Me.l_client_name.Location = New System.Drawing.Point(279, 8)
        Me.l_client_name.Name = "l_client_name"
        Me.l_client_name.Size = New System.Drawing.Size(371, 22)
        Me.l_client_name.TabIndex = 21
        '
        't_misc_info
        '
        Me.t_misc_info.AcceptsReturn = True
        Me.t_misc_info.Location = New System.Drawing.Point(12, 413)
        Me.t_misc_info.MaxLength = 80
        Me.t_misc_info.Multiline = True
        Me.t_misc_info.Name = "t_misc_info"
        Me.t_misc_info.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.t_misc_info.Size = New System.Drawing.Size(238, 46)
        Me.t_misc_info.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 388)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 22)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Misc client info."
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 98)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(238, 134)
        Me.ListBox1.TabIndex = 23
        '
        'b_misc
        '
        Me.b_misc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_misc.Location = New System.Drawing.Point(203, 465)
        Me.b_misc.Name = "b_misc"
        Me.b_misc.Size = New System.Drawing.Size(47, 20)
        Me.b_misc.TabIndex = 24
        Me.b_misc.Text = "Ok"
        Me.b_misc.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(659, 8)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 25
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(43, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(243, 76)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Client refunds are tracked in revenue manager and are deducted from gross profits" & _
            "."
        '
        'accounts_payable
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_misc)
        Me.Controls.Add(Me.t_misc_info)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.l_client_name)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.l_client_last_pmnt)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.l_client_owes)
        Me.Controls.Add(Me.t_comp_name)
        Me.Controls.Add(Me.l_company)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "accounts_payable"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_company As System.Windows.Forms.ListBox
    Friend WithEvents t_comp_name As System.Windows.Forms.TextBox
    Friend WithEvents t_pmt As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_pmt_ok As System.Windows.Forms.Button
    Friend WithEvents l_client_owes As System.Windows.Forms.Label
    Friend WithEvents b_refund_ok As System.Windows.Forms.Button
    Friend WithEvents t_clnt_refund As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_refund_dtls As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents l_client_last_pmnt As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents l_st_poor As System.Windows.Forms.Label
    Friend WithEvents l_st_fair As System.Windows.Forms.Label
    Friend WithEvents l_st_good As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_st_flagged As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents b_st_flagged As System.Windows.Forms.Button
    Friend WithEvents b_st_poor As System.Windows.Forms.Button
    Friend WithEvents b_st_fair As System.Windows.Forms.Button
    Friend WithEvents b_st_good As System.Windows.Forms.Button
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents l_client_name As System.Windows.Forms.Label
    Friend WithEvents t_misc_info As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_pmt_details As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents b_misc As System.Windows.Forms.Button
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
