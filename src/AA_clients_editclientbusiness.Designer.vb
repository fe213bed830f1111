<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AA_clients_editclientbusiness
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
        Me.b_cancel = New System.Windows.Forms.Button
        Me.b_save = New System.Windows.Forms.Button
        Me.t_mm = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_dd = New System.Windows.Forms.TextBox
        Me.t_yyyy = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'b_cancel
        '
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(304, 99)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(75, 28)
        Me.b_cancel.TabIndex = 4
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'b_save
        '
        Me.b_save.Font = New System.Drawing.Font("Palatino Linotype", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_save.Location = New System.Drawing.Point(214, 99)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(75, 28)
        Me.b_save.TabIndex = 3
        Me.b_save.Text = "Save"
        Me.b_save.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_save.UseVisualStyleBackColor = True
        '
        't_mm
        '
        Me.t_mm.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_mm.Location = New System.Drawing.Point(16, 99)
        Me.t_mm.MaxLength = 2
        Me.t_mm.Name = "t_mm"
        Me.t_mm.Size = New System.Drawing.Size(33, 29)
        Me.t_mm.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 49)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Please enter the date you have been doing business with this client since."
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 25)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "MM"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_dd
        '
        Me.t_dd.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_dd.Location = New System.Drawing.Point(55, 99)
        Me.t_dd.MaxLength = 2
        Me.t_dd.Name = "t_dd"
        Me.t_dd.Size = New System.Drawing.Size(33, 29)
        Me.t_dd.TabIndex = 1
        '
        't_yyyy
        '
        Me.t_yyyy.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_yyyy.Location = New System.Drawing.Point(94, 99)
        Me.t_yyyy.MaxLength = 4
        Me.t_yyyy.Name = "t_yyyy"
        Me.t_yyyy.Size = New System.Drawing.Size(53, 29)
        Me.t_yyyy.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(51, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 25)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "DD"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(90, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 25)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "YYYY"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AA_clients_editclientbusiness
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.t_yyyy)
        Me.Controls.Add(Me.t_dd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.t_mm)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AA_clients_editclientbusiness"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editing client business data"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_save As System.Windows.Forms.Button
    Friend WithEvents t_mm As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents t_dd As System.Windows.Forms.TextBox
    Friend WithEvents t_yyyy As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
