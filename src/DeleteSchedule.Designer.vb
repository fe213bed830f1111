<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DeleteSchedule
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
        Me.b_yes = New System.Windows.Forms.Button
        Me.b_no = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 50)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Do you want to delete this reminder?"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_yes
        '
        Me.b_yes.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_yes.Location = New System.Drawing.Point(72, 66)
        Me.b_yes.Name = "b_yes"
        Me.b_yes.Size = New System.Drawing.Size(75, 30)
        Me.b_yes.TabIndex = 1
        Me.b_yes.Text = "Yes"
        Me.b_yes.UseVisualStyleBackColor = True
        '
        'b_no
        '
        Me.b_no.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_no.Location = New System.Drawing.Point(173, 66)
        Me.b_no.Name = "b_no"
        Me.b_no.Size = New System.Drawing.Size(75, 30)
        Me.b_no.TabIndex = 2
        Me.b_no.Text = "No"
        Me.b_no.UseVisualStyleBackColor = True
        '
        'DeleteSchedule
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 108)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_no)
        Me.Controls.Add(Me.b_yes)
        Me.Controls.Add(Me.Label1)
        Me.Name = "DeleteSchedule"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete reminder"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_yes As System.Windows.Forms.Button
    Friend WithEvents b_no As System.Windows.Forms.Button
End Class
