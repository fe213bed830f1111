<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class schedules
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(schedules))
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.date10 = New System.Windows.Forms.Label
        Me.date9 = New System.Windows.Forms.Label
        Me.date8 = New System.Windows.Forms.Label
        Me.date7 = New System.Windows.Forms.Label
        Me.date6 = New System.Windows.Forms.Label
        Me.date5 = New System.Windows.Forms.Label
        Me.date4 = New System.Windows.Forms.Label
        Me.date3 = New System.Windows.Forms.Label
        Me.date2 = New System.Windows.Forms.Label
        Me.date1 = New System.Windows.Forms.Label
        Me.v10 = New System.Windows.Forms.Button
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.v9 = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.v8 = New System.Windows.Forms.Button
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.v1 = New System.Windows.Forms.Button
        Me.v7 = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.v6 = New System.Windows.Forms.Button
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.v5 = New System.Windows.Forms.Button
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.v4 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.v3 = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.v2 = New System.Windows.Forms.Button
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.b_exit = New System.Windows.Forms.Button
        Me.b_help = New System.Windows.Forms.Button
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(402, 10)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(270, 29)
        Me.DateTimePicker1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(402, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(270, 235)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.date10)
        Me.Panel1.Controls.Add(Me.date9)
        Me.Panel1.Controls.Add(Me.date8)
        Me.Panel1.Controls.Add(Me.date7)
        Me.Panel1.Controls.Add(Me.date6)
        Me.Panel1.Controls.Add(Me.date5)
        Me.Panel1.Controls.Add(Me.date4)
        Me.Panel1.Controls.Add(Me.date3)
        Me.Panel1.Controls.Add(Me.date2)
        Me.Panel1.Controls.Add(Me.date1)
        Me.Panel1.Controls.Add(Me.v10)
        Me.Panel1.Controls.Add(Me.TextBox10)
        Me.Panel1.Controls.Add(Me.v9)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.TextBox9)
        Me.Panel1.Controls.Add(Me.v8)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.v1)
        Me.Panel1.Controls.Add(Me.v7)
        Me.Panel1.Controls.Add(Me.TextBox7)
        Me.Panel1.Controls.Add(Me.v6)
        Me.Panel1.Controls.Add(Me.TextBox6)
        Me.Panel1.Controls.Add(Me.v5)
        Me.Panel1.Controls.Add(Me.TextBox5)
        Me.Panel1.Controls.Add(Me.v4)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.v3)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.v2)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(374, 459)
        Me.Panel1.TabIndex = 15
        '
        'date10
        '
        Me.date10.AutoSize = True
        Me.date10.Location = New System.Drawing.Point(84, 408)
        Me.date10.Name = "date10"
        Me.date10.Size = New System.Drawing.Size(10, 13)
        Me.date10.TabIndex = 42
        Me.date10.Text = " "
        '
        'date9
        '
        Me.date9.AutoSize = True
        Me.date9.Location = New System.Drawing.Point(84, 363)
        Me.date9.Name = "date9"
        Me.date9.Size = New System.Drawing.Size(10, 13)
        Me.date9.TabIndex = 41
        Me.date9.Text = " "
        '
        'date8
        '
        Me.date8.AutoSize = True
        Me.date8.Location = New System.Drawing.Point(84, 318)
        Me.date8.Name = "date8"
        Me.date8.Size = New System.Drawing.Size(10, 13)
        Me.date8.TabIndex = 40
        Me.date8.Text = " "
        '
        'date7
        '
        Me.date7.AutoSize = True
        Me.date7.Location = New System.Drawing.Point(84, 273)
        Me.date7.Name = "date7"
        Me.date7.Size = New System.Drawing.Size(10, 13)
        Me.date7.TabIndex = 39
        Me.date7.Text = " "
        '
        'date6
        '
        Me.date6.AutoSize = True
        Me.date6.Location = New System.Drawing.Point(84, 228)
        Me.date6.Name = "date6"
        Me.date6.Size = New System.Drawing.Size(10, 13)
        Me.date6.TabIndex = 38
        Me.date6.Text = " "
        '
        'date5
        '
        Me.date5.AutoSize = True
        Me.date5.Location = New System.Drawing.Point(84, 183)
        Me.date5.Name = "date5"
        Me.date5.Size = New System.Drawing.Size(10, 13)
        Me.date5.TabIndex = 37
        Me.date5.Text = " "
        '
        'date4
        '
        Me.date4.AutoSize = True
        Me.date4.Location = New System.Drawing.Point(84, 138)
        Me.date4.Name = "date4"
        Me.date4.Size = New System.Drawing.Size(10, 13)
        Me.date4.TabIndex = 36
        Me.date4.Text = " "
        '
        'date3
        '
        Me.date3.AutoSize = True
        Me.date3.Location = New System.Drawing.Point(84, 93)
        Me.date3.Name = "date3"
        Me.date3.Size = New System.Drawing.Size(10, 13)
        Me.date3.TabIndex = 35
        Me.date3.Text = " "
        '
        'date2
        '
        Me.date2.AutoSize = True
        Me.date2.Location = New System.Drawing.Point(84, 48)
        Me.date2.Name = "date2"
        Me.date2.Size = New System.Drawing.Size(0, 13)
        Me.date2.TabIndex = 34
        '
        'date1
        '
        Me.date1.AutoSize = True
        Me.date1.Location = New System.Drawing.Point(84, 3)
        Me.date1.Name = "date1"
        Me.date1.Size = New System.Drawing.Size(0, 13)
        Me.date1.TabIndex = 20
        '
        'v10
        '
        Me.v10.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v10.Location = New System.Drawing.Point(6, 420)
        Me.v10.Name = "v10"
        Me.v10.Size = New System.Drawing.Size(75, 29)
        Me.v10.TabIndex = 9
        Me.v10.Text = "View"
        Me.v10.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(87, 423)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(276, 26)
        Me.TextBox10.TabIndex = 33
        Me.TextBox10.Text = "nothing set"
        '
        'v9
        '
        Me.v9.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v9.Location = New System.Drawing.Point(6, 376)
        Me.v9.Name = "v9"
        Me.v9.Size = New System.Drawing.Size(75, 29)
        Me.v9.TabIndex = 8
        Me.v9.Text = "View"
        Me.v9.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(87, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(276, 26)
        Me.TextBox1.TabIndex = 19
        Me.TextBox1.Text = "nothing set"
        '
        'TextBox9
        '
        Me.TextBox9.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(87, 379)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(276, 26)
        Me.TextBox9.TabIndex = 31
        Me.TextBox9.Text = "nothing set"
        '
        'v8
        '
        Me.v8.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v8.Location = New System.Drawing.Point(6, 331)
        Me.v8.Name = "v8"
        Me.v8.Size = New System.Drawing.Size(75, 29)
        Me.v8.TabIndex = 7
        Me.v8.Text = "View"
        Me.v8.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(87, 334)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(276, 26)
        Me.TextBox8.TabIndex = 29
        Me.TextBox8.Text = "nothing set"
        '
        'v1
        '
        Me.v1.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v1.Location = New System.Drawing.Point(6, 17)
        Me.v1.Name = "v1"
        Me.v1.Size = New System.Drawing.Size(75, 28)
        Me.v1.TabIndex = 0
        Me.v1.Text = "View"
        Me.v1.UseVisualStyleBackColor = True
        '
        'v7
        '
        Me.v7.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v7.Location = New System.Drawing.Point(6, 286)
        Me.v7.Name = "v7"
        Me.v7.Size = New System.Drawing.Size(75, 29)
        Me.v7.TabIndex = 6
        Me.v7.Text = "View"
        Me.v7.UseVisualStyleBackColor = True
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(87, 289)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(276, 26)
        Me.TextBox7.TabIndex = 27
        Me.TextBox7.Text = "nothing set"
        '
        'v6
        '
        Me.v6.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v6.Location = New System.Drawing.Point(6, 241)
        Me.v6.Name = "v6"
        Me.v6.Size = New System.Drawing.Size(75, 29)
        Me.v6.TabIndex = 5
        Me.v6.Text = "View"
        Me.v6.UseVisualStyleBackColor = True
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(87, 244)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(276, 26)
        Me.TextBox6.TabIndex = 25
        Me.TextBox6.Text = "nothing set"
        '
        'v5
        '
        Me.v5.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v5.Location = New System.Drawing.Point(6, 196)
        Me.v5.Name = "v5"
        Me.v5.Size = New System.Drawing.Size(75, 29)
        Me.v5.TabIndex = 4
        Me.v5.Text = "View"
        Me.v5.UseVisualStyleBackColor = True
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(87, 199)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(276, 26)
        Me.TextBox5.TabIndex = 23
        Me.TextBox5.Text = "nothing set"
        '
        'v4
        '
        Me.v4.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v4.Location = New System.Drawing.Point(6, 151)
        Me.v4.Name = "v4"
        Me.v4.Size = New System.Drawing.Size(75, 29)
        Me.v4.TabIndex = 3
        Me.v4.Text = "View"
        Me.v4.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(87, 154)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(276, 26)
        Me.TextBox4.TabIndex = 18
        Me.TextBox4.Text = "nothing set"
        '
        'v3
        '
        Me.v3.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v3.Location = New System.Drawing.Point(6, 106)
        Me.v3.Name = "v3"
        Me.v3.Size = New System.Drawing.Size(75, 29)
        Me.v3.TabIndex = 2
        Me.v3.Text = "View"
        Me.v3.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(87, 109)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(276, 26)
        Me.TextBox3.TabIndex = 17
        Me.TextBox3.Text = "nothing set"
        '
        'v2
        '
        Me.v2.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.v2.Location = New System.Drawing.Point(6, 61)
        Me.v2.Name = "v2"
        Me.v2.Size = New System.Drawing.Size(75, 29)
        Me.v2.TabIndex = 1
        Me.v2.Text = "View"
        Me.v2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(87, 64)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(276, 26)
        Me.TextBox2.TabIndex = 16
        Me.TextBox2.Text = "nothing set"
        '
        'b_exit
        '
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("Palatino Linotype", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_exit.Image = CType(resources.GetObject("b_exit.Image"), System.Drawing.Image)
        Me.b_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.b_exit.Location = New System.Drawing.Point(590, 406)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(82, 65)
        Me.b_exit.TabIndex = 0
        Me.b_exit.Text = "Exit"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.b_exit.UseVisualStyleBackColor = True
        '
        'b_help
        '
        Me.b_help.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_help.ForeColor = System.Drawing.SystemColors.Desktop
        Me.b_help.Location = New System.Drawing.Point(635, 45)
        Me.b_help.Name = "b_help"
        Me.b_help.Size = New System.Drawing.Size(37, 36)
        Me.b_help.TabIndex = 17
        Me.b_help.Text = "?"
        Me.b_help.UseVisualStyleBackColor = True
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Font = New System.Drawing.Font("Palatino Linotype", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(468, 45)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(130, 29)
        Me.DateTimePicker2.TabIndex = 18
        '
        'schedules
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 484)
        Me.ControlBox = False
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.b_help)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Name = "schedules"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AutoInvoice Accountant - Schedule Manager"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents v10 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents v9 As System.Windows.Forms.Button
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents v8 As System.Windows.Forms.Button
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents v7 As System.Windows.Forms.Button
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents v6 As System.Windows.Forms.Button
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents v5 As System.Windows.Forms.Button
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents v4 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents v3 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents v2 As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents v1 As System.Windows.Forms.Button
    Friend WithEvents b_exit As System.Windows.Forms.Button
    Friend WithEvents date1 As System.Windows.Forms.Label
    Friend WithEvents date4 As System.Windows.Forms.Label
    Friend WithEvents date3 As System.Windows.Forms.Label
    Friend WithEvents date2 As System.Windows.Forms.Label
    Friend WithEvents date10 As System.Windows.Forms.Label
    Friend WithEvents date9 As System.Windows.Forms.Label
    Friend WithEvents date8 As System.Windows.Forms.Label
    Friend WithEvents date7 As System.Windows.Forms.Label
    Friend WithEvents date6 As System.Windows.Forms.Label
    Friend WithEvents date5 As System.Windows.Forms.Label
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
End Class
