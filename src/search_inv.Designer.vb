<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class search_inv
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(search_inv))
        Me.t_search_item = New System.Windows.Forms.TextBox()
        Me.t_SearchItemNumber = New System.Windows.Forms.TextBox()
        Me.l_ItemNumber = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.l_item = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.b_ok = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.l_quantity = New System.Windows.Forms.Label()
        Me.b_cancel = New System.Windows.Forms.Button()
        Me.l_HiddenItem = New System.Windows.Forms.ListBox()
        Me.l_HiddenItemNumber = New System.Windows.Forms.ListBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        't_search_item
        '
        Me.t_search_item.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_search_item.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_search_item.Location = New System.Drawing.Point(12, 238)
        Me.t_search_item.Name = "t_search_item"
        Me.t_search_item.Size = New System.Drawing.Size(217, 29)
        Me.t_search_item.TabIndex = 2
        '
        't_SearchItemNumber
        '
        Me.t_SearchItemNumber.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.t_SearchItemNumber.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_SearchItemNumber.Location = New System.Drawing.Point(12, 77)
        Me.t_SearchItemNumber.Name = "t_SearchItemNumber"
        Me.t_SearchItemNumber.Size = New System.Drawing.Size(217, 29)
        Me.t_SearchItemNumber.TabIndex = 0
        '
        'l_ItemNumber
        '
        Me.l_ItemNumber.FormatString = "N2"
        Me.l_ItemNumber.FormattingEnabled = True
        Me.l_ItemNumber.Location = New System.Drawing.Point(12, 112)
        Me.l_ItemNumber.Name = "l_ItemNumber"
        Me.l_ItemNumber.ScrollAlwaysVisible = True
        Me.l_ItemNumber.Size = New System.Drawing.Size(217, 82)
        Me.l_ItemNumber.Sorted = True
        Me.l_ItemNumber.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 52)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(225, 22)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "Scan or Search by item number"
        '
        'l_item
        '
        Me.l_item.FormattingEnabled = True
        Me.l_item.Location = New System.Drawing.Point(12, 273)
        Me.l_item.Name = "l_item"
        Me.l_item.ScrollAlwaysVisible = True
        Me.l_item.Size = New System.Drawing.Size(217, 82)
        Me.l_item.Sorted = True
        Me.l_item.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 213)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 22)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Search for item"
        '
        'b_ok
        '
        Me.b_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ok.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_ok.Location = New System.Drawing.Point(145, 372)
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
        Me.Label2.Location = New System.Drawing.Point(249, 273)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 22)
        Me.Label2.TabIndex = 50
        Me.Label2.Text = "Quantity"
        '
        'l_quantity
        '
        Me.l_quantity.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_quantity.Location = New System.Drawing.Point(244, 295)
        Me.l_quantity.Name = "l_quantity"
        Me.l_quantity.Size = New System.Drawing.Size(82, 22)
        Me.l_quantity.TabIndex = 51
        Me.l_quantity.Text = "0"
        Me.l_quantity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.Font = New System.Drawing.Font("Palatino Linotype", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_cancel.Location = New System.Drawing.Point(253, 372)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(84, 27)
        Me.b_cancel.TabIndex = 5
        Me.b_cancel.Text = "Cancel"
        Me.b_cancel.UseVisualStyleBackColor = True
        '
        'l_HiddenItem
        '
        Me.l_HiddenItem.FormattingEnabled = True
        Me.l_HiddenItem.Location = New System.Drawing.Point(12, 273)
        Me.l_HiddenItem.Name = "l_HiddenItem"
        Me.l_HiddenItem.ScrollAlwaysVisible = True
        Me.l_HiddenItem.Size = New System.Drawing.Size(217, 82)
        Me.l_HiddenItem.TabIndex = 52
        '
        'l_HiddenItemNumber
        '
        Me.l_HiddenItemNumber.FormattingEnabled = True
        Me.l_HiddenItemNumber.Location = New System.Drawing.Point(12, 112)
        Me.l_HiddenItemNumber.Name = "l_HiddenItemNumber"
        Me.l_HiddenItemNumber.ScrollAlwaysVisible = True
        Me.l_HiddenItemNumber.Size = New System.Drawing.Size(217, 82)
        Me.l_HiddenItemNumber.TabIndex = 53
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(217, 51)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 54
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'search_inv
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 422)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.l_quantity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_ok)
        Me.Controls.Add(Me.t_search_item)
        Me.Controls.Add(Me.t_SearchItemNumber)
        Me.Controls.Add(Me.l_ItemNumber)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.l_item)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.l_HiddenItem)
        Me.Controls.Add(Me.l_HiddenItemNumber)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "search_inv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Inventory search"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents t_search_item As System.Windows.Forms.TextBox
    Friend WithEvents t_SearchItemNumber As System.Windows.Forms.TextBox
    Friend WithEvents l_ItemNumber As System.Windows.Forms.ListBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents l_item As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_quantity As System.Windows.Forms.Label
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents l_HiddenItem As System.Windows.Forms.ListBox
    Friend WithEvents l_HiddenItemNumber As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
