<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class existinginvoice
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
        Me.l_invoices = New System.Windows.Forms.ListBox
        Me.b_view = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 22)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Invoice number, date, client and P.O."
        '
        'l_invoices
        '
        Me.l_invoices.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_invoices.Location = New System.Drawing.Point(12, 36)
        Me.l_invoices.Name = "l_invoices"
        Me.l_invoices.Size = New System.Drawing.Size(456, 244)
        Me.l_invoices.TabIndex = 0
        '
        'b_view
        '
        Me.b_view.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_view.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_view.Location = New System.Drawing.Point(373, 290)
        Me.b_view.Name = "b_view"
        Me.b_view.Size = New System.Drawing.Size(95, 30)
        Me.b_view.TabIndex = 1
        Me.b_view.Text = "View"
        Me.b_view.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(12, 290)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(95, 30)
        Me.b_cancel.TabIndex = 2
        Me.b_cancel.Text = "Close"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'existinginvoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 332)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_view)
        Me.Controls.Add(Me.l_invoices)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "existinginvoice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "View existing invoice"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents l_invoices As System.Windows.Forms.ListBox
    Friend WithEvents b_view As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
End Class
