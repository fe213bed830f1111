<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleNotice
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
        Me.l_text = New System.Windows.Forms.Label()
        Me.b_exit = New System.Windows.Forms.Button()
        Me.l_date = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'l_text
        '
        Me.l_text.BackColor = System.Drawing.Color.White
        Me.l_text.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_text.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_text.Location = New System.Drawing.Point(27, 29)
        Me.l_text.Name = "l_text"
        Me.l_text.Size = New System.Drawing.Size(363, 162)
        Me.l_text.TabIndex = 0
        '
        'b_exit
        '
        Me.b_exit.Location = New System.Drawing.Point(315, 204)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(75, 23)
        Me.b_exit.TabIndex = 1
        Me.b_exit.Text = "Exit"
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'l_date
        '
        Me.l_date.AutoSize = True
        Me.l_date.Location = New System.Drawing.Point(27, 13)
        Me.l_date.Name = "l_date"
        Me.l_date.Size = New System.Drawing.Size(30, 13)
        Me.l_date.TabIndex = 2
        Me.l_date.Text = "Date"
        '
        'ScheduleNotice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(419, 241)
        Me.ControlBox = False
        Me.Controls.Add(Me.l_date)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_text)
        Me.Name = "ScheduleNotice"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Schedule Notifier"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l_text As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents l_date As System.Windows.Forms.Label
End Class
