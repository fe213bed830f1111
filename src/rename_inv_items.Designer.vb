<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rename_inv_items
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rename_inv_items))
        Me.b_ok = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.l_option2 = New System.Windows.Forms.Label()
        Me.l_option3 = New System.Windows.Forms.Label()
        Me.l_option4 = New System.Windows.Forms.Label()
        Me.t_optional2 = New System.Windows.Forms.TextBox()
        Me.t_optional3 = New System.Windows.Forms.TextBox()
        Me.t_optional4 = New System.Windows.Forms.TextBox()
        Me.b_cancel = New System.Windows.Forms.Button()
        Me.b_help = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(37, 185)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(84, 27)
        Me.b_ok.TabIndex = 4
        Me.b_ok.Text = "Ok"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(28, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 22)
        Me.Label2.TabIndex = 68
        Me.Label2.Text = "Rename items"
        '
        'l_option2
        '
        Me.l_option2.BackColor = System.Drawing.Color.LightGray
        Me.l_option2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option2.Location = New System.Drawing.Point(28, 62)
        Me.l_option2.Name = "l_option2"
        Me.l_option2.Size = New System.Drawing.Size(91, 22)
        Me.l_option2.TabIndex = 72
        Me.l_option2.Text = "Optional"
        '
        'l_option3
        '
        Me.l_option3.BackColor = System.Drawing.Color.LightGray
        Me.l_option3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option3.Location = New System.Drawing.Point(28, 99)
        Me.l_option3.Name = "l_option3"
        Me.l_option3.Size = New System.Drawing.Size(91, 22)
        Me.l_option3.TabIndex = 73
        Me.l_option3.Text = "Optional"
        '
        'l_option4
        '
        Me.l_option4.BackColor = System.Drawing.Color.LightGray
        Me.l_option4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_option4.Location = New System.Drawing.Point(28, 136)
        Me.l_option4.Name = "l_option4"
        Me.l_option4.Size = New System.Drawing.Size(91, 22)
        Me.l_option4.TabIndex = 74
        Me.l_option4.Text = "Optional"
        '
        't_optional2
        '
        Me.t_optional2.Location = New System.Drawing.Point(125, 62)
        Me.t_optional2.MaxLength = 10
        Me.t_optional2.Name = "t_optional2"
        Me.t_optional2.Size = New System.Drawing.Size(117, 20)
        Me.t_optional2.TabIndex = 1
        '
        't_optional3
        '
        Me.t_optional3.Location = New System.Drawing.Point(125, 99)
        Me.t_optional3.MaxLength = 10
        Me.t_optional3.Name = "t_optional3"
        Me.t_optional3.Size = New System.Drawing.Size(117, 20)
        Me.t_optional3.TabIndex = 2
        '
        't_optional4
        '
        Me.t_optional4.Location = New System.Drawing.Point(125, 136)
        Me.t_optional4.MaxLength = 10
        Me.t_optional4.Name = "t_optional4"
        Me.t_optional4.Size = New System.Drawing.Size(117, 20)
        Me.t_optional4.TabIndex = 3
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(146, 185)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(84, 27)
        Me.b_cancel.TabIndex = 5
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(223, 6)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 75
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'rename_inv_items
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 240)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.t_optional4)
        Me.Controls.Add(Me.t_optional3)
        Me.Controls.Add(Me.t_optional2)
        Me.Controls.Add(Me.l_option4)
        Me.Controls.Add(Me.l_option3)
        Me.Controls.Add(Me.l_option2)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "rename_inv_items"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rename invoice items"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_option2 As System.Windows.Forms.Label
    Friend WithEvents l_option3 As System.Windows.Forms.Label
    Friend WithEvents l_option4 As System.Windows.Forms.Label
    Friend WithEvents t_optional2 As System.Windows.Forms.TextBox
    Friend WithEvents t_optional3 As System.Windows.Forms.TextBox
    Friend WithEvents t_optional4 As System.Windows.Forms.TextBox
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_help As System.Windows.Forms.Button
End Class
