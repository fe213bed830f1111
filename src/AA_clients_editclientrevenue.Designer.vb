<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AA_clients_editclientrevenue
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_rev = New System.Windows.Forms.TextBox
        Me.b_save = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_help = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 27)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Please enter the new client revenue amount."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(340, 50)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Client revenue is the grand total of all client payments to your company minus an" & _
            "y refunds."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_rev
        '
        Me.t_rev.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_rev.Location = New System.Drawing.Point(16, 116)
        Me.t_rev.Name = "t_rev"
        Me.t_rev.Size = New System.Drawing.Size(100, 25)
        Me.t_rev.TabIndex = 0
        '
        'b_save
        '
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.Location = New System.Drawing.Point(208, 114)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(75, 26)
        Me.b_save.TabIndex = 1
        Me.b_save.Text = "Save"
        Me.b_save.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(298, 114)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(75, 26)
        Me.b_cancel.TabIndex = 2
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(358, 12)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 16
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'AA_clients_editclientrevenue
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(403, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.t_rev)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AA_clients_editclientrevenue"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editing client revenue data"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_rev As System.Windows.Forms.TextBox
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_help As System.Windows.Forms.Button
End Class
