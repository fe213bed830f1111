<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class loginall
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(loginall))
        Me.b_ok = New System.Windows.Forms.Button
        Me.t_password = New System.Windows.Forms.TextBox
        Me.t_username = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.l_message = New System.Windows.Forms.Label
        Me.l_access_status = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_help = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(387, 144)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(110, 27)
        Me.b_ok.TabIndex = 2
        Me.b_ok.Text = "Ok"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        't_password
        '
        Me.t_password.Location = New System.Drawing.Point(197, 97)
        Me.t_password.MaxLength = 20
        Me.t_password.Name = "t_password"
        Me.t_password.Size = New System.Drawing.Size(160, 20)
        Me.t_password.TabIndex = 1
        '
        't_username
        '
        Me.t_username.Location = New System.Drawing.Point(197, 66)
        Me.t_username.MaxLength = 20
        Me.t_username.Name = "t_username"
        Me.t_username.Size = New System.Drawing.Size(160, 20)
        Me.t_username.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(71, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 22)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Enter Username"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(71, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 22)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Enter Password"
        '
        'l_message
        '
        Me.l_message.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_message.Location = New System.Drawing.Point(8, 9)
        Me.l_message.Name = "l_message"
        Me.l_message.Size = New System.Drawing.Size(637, 31)
        Me.l_message.TabIndex = 34
        Me.l_message.Text = "Please enter the login information your manager provided for you."
        Me.l_message.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'l_access_status
        '
        Me.l_access_status.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_access_status.ForeColor = System.Drawing.Color.Red
        Me.l_access_status.Location = New System.Drawing.Point(269, 144)
        Me.l_access_status.Name = "l_access_status"
        Me.l_access_status.Size = New System.Drawing.Size(100, 22)
        Me.l_access_status.TabIndex = 35
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(376, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(205, 52)
        Me.Label4.TabIndex = 36
        Me.Label4.Text = "Username and password fields are cAsE sEnSiTiVe"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(517, 144)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(110, 27)
        Me.b_cancel.TabIndex = 3
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(15, 139)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 37
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'loginall
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(652, 185)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.l_access_status)
        Me.Controls.Add(Me.l_message)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.t_password)
        Me.Controls.Add(Me.t_username)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "loginall"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login / logout screen for AutoInvoice Accountant"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents t_password As System.Windows.Forms.TextBox
    Friend WithEvents t_username As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_message As System.Windows.Forms.Label
    Friend WithEvents l_access_status As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_help As System.Windows.Forms.Button
End Class
