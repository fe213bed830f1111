<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class quantity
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(quantity))
        Me.t_quantity = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.b_ok = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_void = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        't_quantity
        '
        Me.t_quantity.Location = New System.Drawing.Point(115, 23)
        Me.t_quantity.Name = "t_quantity"
        Me.t_quantity.Size = New System.Drawing.Size(59, 20)
        Me.t_quantity.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 22)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Quantity"
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(12, 112)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(84, 27)
        Me.b_ok.TabIndex = 1
        Me.b_ok.Text = "Ok"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(115, 112)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(84, 27)
        Me.b_cancel.TabIndex = 2
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_void
        '
        Me.b_void.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_void.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_void.Location = New System.Drawing.Point(62, 62)
        Me.b_void.Name = "b_void"
        Me.b_void.Size = New System.Drawing.Size(84, 27)
        Me.b_void.TabIndex = 27
        Me.b_void.Text = "Void item"
        Me.b_void.UseVisualStyleBackColor = True
        '
        'quantity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(221, 151)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_void)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.t_quantity)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "quantity"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter the quantity"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t_quantity As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_void As System.Windows.Forms.Button
End Class
