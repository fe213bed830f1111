<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class emailer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(emailer))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.r_all_but_flagged_clients = New System.Windows.Forms.RadioButton()
        Me.r_flagged_clients = New System.Windows.Forms.RadioButton()
        Me.r_clients_who_owe = New System.Windows.Forms.RadioButton()
        Me.r_all_clients = New System.Windows.Forms.RadioButton()
        Me.c_EmailGroup = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.c_SendLogo = New System.Windows.Forms.CheckBox()
        Me.p_logo = New System.Windows.Forms.PictureBox()
        Me.b_send = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.b_exit = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.l_to = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.info = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(5, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(714, 87)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = resources.GetString("Label3.Text")
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.r_all_but_flagged_clients)
        Me.GroupBox1.Controls.Add(Me.r_flagged_clients)
        Me.GroupBox1.Controls.Add(Me.r_clients_who_owe)
        Me.GroupBox1.Controls.Add(Me.r_all_clients)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(14, 178)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(356, 137)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Emailing options"
        '
        'r_all_but_flagged_clients
        '
        Me.r_all_but_flagged_clients.AutoSize = True
        Me.r_all_but_flagged_clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_all_but_flagged_clients.Location = New System.Drawing.Point(13, 100)
        Me.r_all_but_flagged_clients.Name = "r_all_but_flagged_clients"
        Me.r_all_but_flagged_clients.Size = New System.Drawing.Size(333, 24)
        Me.r_all_but_flagged_clients.TabIndex = 9
        Me.r_all_but_flagged_clients.TabStop = True
        Me.r_all_but_flagged_clients.Text = "Mass e-mail all clients not in 'flagged' status"
        Me.r_all_but_flagged_clients.UseVisualStyleBackColor = True
        '
        'r_flagged_clients
        '
        Me.r_flagged_clients.AutoSize = True
        Me.r_flagged_clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_flagged_clients.Location = New System.Drawing.Point(13, 75)
        Me.r_flagged_clients.Name = "r_flagged_clients"
        Me.r_flagged_clients.Size = New System.Drawing.Size(306, 24)
        Me.r_flagged_clients.TabIndex = 8
        Me.r_flagged_clients.TabStop = True
        Me.r_flagged_clients.Text = "Mass e-mail all clients in 'flagged' status"
        Me.r_flagged_clients.UseVisualStyleBackColor = True
        '
        'r_clients_who_owe
        '
        Me.r_clients_who_owe.AutoSize = True
        Me.r_clients_who_owe.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_clients_who_owe.Location = New System.Drawing.Point(13, 50)
        Me.r_clients_who_owe.Name = "r_clients_who_owe"
        Me.r_clients_who_owe.Size = New System.Drawing.Size(296, 24)
        Me.r_clients_who_owe.TabIndex = 7
        Me.r_clients_who_owe.TabStop = True
        Me.r_clients_who_owe.Text = "Mass e-mail all clients who owe money"
        Me.r_clients_who_owe.UseVisualStyleBackColor = True
        '
        'r_all_clients
        '
        Me.r_all_clients.AutoSize = True
        Me.r_all_clients.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.r_all_clients.Location = New System.Drawing.Point(13, 25)
        Me.r_all_clients.Name = "r_all_clients"
        Me.r_all_clients.Size = New System.Drawing.Size(179, 24)
        Me.r_all_clients.TabIndex = 6
        Me.r_all_clients.TabStop = True
        Me.r_all_clients.Text = "Mass e-mail all clients"
        Me.r_all_clients.UseVisualStyleBackColor = True
        '
        'c_EmailGroup
        '
        Me.c_EmailGroup.AutoSize = True
        Me.c_EmailGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_EmailGroup.Location = New System.Drawing.Point(20, 148)
        Me.c_EmailGroup.Name = "c_EmailGroup"
        Me.c_EmailGroup.Size = New System.Drawing.Size(187, 24)
        Me.c_EmailGroup.TabIndex = 8
        Me.c_EmailGroup.Text = "E-mail a specific group"
        Me.c_EmailGroup.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(73, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Currently to:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 331)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(689, 41)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Include a message: (Though this is a rich textbox, text currently gets sent as pla" & _
            "in text. We may make this better in our next version.)"
        '
        'c_SendLogo
        '
        Me.c_SendLogo.AutoSize = True
        Me.c_SendLogo.Checked = True
        Me.c_SendLogo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.c_SendLogo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_SendLogo.Location = New System.Drawing.Point(442, 148)
        Me.c_SendLogo.Name = "c_SendLogo"
        Me.c_SendLogo.Size = New System.Drawing.Size(247, 24)
        Me.c_SendLogo.TabIndex = 12
        Me.c_SendLogo.Text = "Include company logo in emails"
        Me.c_SendLogo.UseVisualStyleBackColor = True
        '
        'p_logo
        '
        Me.p_logo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.p_logo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_logo.Image = CType(resources.GetObject("p_logo.Image"), System.Drawing.Image)
        Me.p_logo.InitialImage = Nothing
        Me.p_logo.Location = New System.Drawing.Point(488, 178)
        Me.p_logo.Name = "p_logo"
        Me.p_logo.Size = New System.Drawing.Size(150, 150)
        Me.p_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.p_logo.TabIndex = 38
        Me.p_logo.TabStop = False
        '
        'b_send
        '
        Me.b_send.Location = New System.Drawing.Point(392, 461)
        Me.b_send.Name = "b_send"
        Me.b_send.Size = New System.Drawing.Size(75, 23)
        Me.b_send.TabIndex = 39
        Me.b_send.Text = "Send"
        Me.b_send.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(10, 461)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(366, 20)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "*IMPORTANT: All e-mail addresses MUST be valid!"
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_exit.Location = New System.Drawing.Point(621, 461)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(82, 65)
        Me.b_exit.TabIndex = 42
        Me.b_exit.Text = "Exit"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(173, 99)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(424, 43)
        Me.ListBox1.TabIndex = 43
        Me.ListBox1.Visible = False
        '
        'l_to
        '
        Me.l_to.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to.Location = New System.Drawing.Point(173, 107)
        Me.l_to.Name = "l_to"
        Me.l_to.Size = New System.Drawing.Size(329, 20)
        Me.l_to.TabIndex = 44
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(14, 375)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(689, 82)
        Me.RichTextBox1.TabIndex = 45
        Me.RichTextBox1.Text = ""
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.info})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 529)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(729, 22)
        Me.StatusStrip1.TabIndex = 46
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'info
        '
        Me.info.Name = "info"
        Me.info.Size = New System.Drawing.Size(0, 17)
        '
        'emailer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 551)
        Me.ControlBox = False
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.l_to)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_send)
        Me.Controls.Add(Me.p_logo)
        Me.Controls.Add(Me.c_SendLogo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.c_EmailGroup)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Name = "emailer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Account E-Mailing program"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.p_logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents r_all_but_flagged_clients As System.Windows.Forms.RadioButton
    Friend WithEvents r_flagged_clients As System.Windows.Forms.RadioButton
    Friend WithEvents r_clients_who_owe As System.Windows.Forms.RadioButton
    Friend WithEvents r_all_clients As System.Windows.Forms.RadioButton
    Friend WithEvents c_EmailGroup As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents c_SendLogo As System.Windows.Forms.CheckBox
    Friend WithEvents p_logo As System.Windows.Forms.PictureBox
    Friend WithEvents b_send As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents l_to As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents info As System.Windows.Forms.ToolStripStatusLabel
End Class
