<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class envelope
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(envelope))
        Me.l_from3 = New System.Windows.Forms.Label
        Me.l_from2 = New System.Windows.Forms.Label
        Me.l_from1 = New System.Windows.Forms.Label
        Me.l_to3 = New System.Windows.Forms.Label
        Me.l_to2 = New System.Windows.Forms.Label
        Me.l_to1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_print = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.PrintEnvelope = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.b_help = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'l_from3
        '
        Me.l_from3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_from3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from3.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from3.Location = New System.Drawing.Point(12, 76)
        Me.l_from3.Name = "l_from3"
        Me.l_from3.Size = New System.Drawing.Size(250, 26)
        Me.l_from3.TabIndex = 46
        '
        'l_from2
        '
        Me.l_from2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_from2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from2.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from2.Location = New System.Drawing.Point(12, 45)
        Me.l_from2.Name = "l_from2"
        Me.l_from2.Size = New System.Drawing.Size(250, 26)
        Me.l_from2.TabIndex = 45
        '
        'l_from1
        '
        Me.l_from1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_from1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_from1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_from1.Location = New System.Drawing.Point(12, 14)
        Me.l_from1.Name = "l_from1"
        Me.l_from1.Size = New System.Drawing.Size(250, 26)
        Me.l_from1.TabIndex = 44
        '
        'l_to3
        '
        Me.l_to3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_to3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to3.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to3.Location = New System.Drawing.Point(318, 213)
        Me.l_to3.Name = "l_to3"
        Me.l_to3.Size = New System.Drawing.Size(250, 26)
        Me.l_to3.TabIndex = 49
        '
        'l_to2
        '
        Me.l_to2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_to2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to2.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to2.Location = New System.Drawing.Point(318, 182)
        Me.l_to2.Name = "l_to2"
        Me.l_to2.Size = New System.Drawing.Size(250, 26)
        Me.l_to2.TabIndex = 48
        '
        'l_to1
        '
        Me.l_to1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.l_to1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.l_to1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_to1.Location = New System.Drawing.Point(318, 151)
        Me.l_to1.Name = "l_to1"
        Me.l_to1.Size = New System.Drawing.Size(250, 26)
        Me.l_to1.TabIndex = 47
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(825, 14)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(68, 71)
        Me.Panel1.TabIndex = 50
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, -1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 69)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Affix postage here"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_print
        '
        Me.b_print.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_print.Location = New System.Drawing.Point(814, 273)
        Me.b_print.Name = "b_print"
        Me.b_print.Size = New System.Drawing.Size(75, 29)
        Me.b_print.TabIndex = 51
        Me.b_print.Text = "Print"
        Me.b_print.UseVisualStyleBackColor = True
        '
        'b_cancel
        '
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(816, 318)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(75, 29)
        Me.b_cancel.TabIndex = 52
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'PrintEnvelope
        '
        Me.PrintEnvelope.Form = Me
        Me.PrintEnvelope.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintEnvelope.PrinterSettings = CType(resources.GetObject("PrintEnvelope.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintEnvelope.PrintFileName = Nothing
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.AllowMargins = False
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(760, 12)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 53
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'envelope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(905, 368)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_print)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.l_to3)
        Me.Controls.Add(Me.l_to2)
        Me.Controls.Add(Me.l_to1)
        Me.Controls.Add(Me.l_from3)
        Me.Controls.Add(Me.l_from2)
        Me.Controls.Add(Me.l_from1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "envelope"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant Envelope designer"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents l_from3 As System.Windows.Forms.Label
    Friend WithEvents l_from2 As System.Windows.Forms.Label
    Friend WithEvents l_from1 As System.Windows.Forms.Label
    Friend WithEvents l_to3 As System.Windows.Forms.Label
    Friend WithEvents l_to2 As System.Windows.Forms.Label
    Friend WithEvents l_to1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_print As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents PrintEnvelope As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents b_help As System.Windows.Forms.Button
End Class
