<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class search_clients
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(search_clients))
        Me.b_ok = New System.Windows.Forms.Button
        Me.t_search_item = New System.Windows.Forms.TextBox
        Me.l_client = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(158, 232)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(84, 27)
        Me.b_ok.TabIndex = 46
        Me.b_ok.Text = "Ok"
        Me.b_ok.UseVisualStyleBackColor = True
        '
        't_search_item
        '
        Me.t_search_item.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_search_item.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_search_item.Location = New System.Drawing.Point(25, 48)
        Me.t_search_item.Name = "t_search_item"
        Me.t_search_item.Size = New System.Drawing.Size(217, 29)
        Me.t_search_item.TabIndex = 44
        '
        'l_client
        '
        Me.l_client.FormattingEnabled = True
        Me.l_client.Location = New System.Drawing.Point(25, 83)
        Me.l_client.Name = "l_client"
        Me.l_client.ScrollAlwaysVisible = True
        Me.l_client.Size = New System.Drawing.Size(217, 121)
        Me.l_client.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 22)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "Search for client"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(25, 83)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.ScrollAlwaysVisible = True
        Me.ListBox1.Size = New System.Drawing.Size(217, 121)
        Me.ListBox1.TabIndex = 48
        '
        'search_clients
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(276, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.t_search_item)
        Me.Controls.Add(Me.l_client)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "search_clients"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Search"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents t_search_item As System.Windows.Forms.TextBox
    Friend WithEvents l_client As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
