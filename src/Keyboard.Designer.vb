<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Keyboard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Keyboard))
        Me.KeyboardText = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.k_1 = New System.Windows.Forms.Label
        Me.k_2 = New System.Windows.Forms.Label
        Me.k_3 = New System.Windows.Forms.Label
        Me.k_4 = New System.Windows.Forms.Label
        Me.k_5 = New System.Windows.Forms.Label
        Me.k_6 = New System.Windows.Forms.Label
        Me.k_7 = New System.Windows.Forms.Label
        Me.k_8 = New System.Windows.Forms.Label
        Me.k_9 = New System.Windows.Forms.Label
        Me.k_0 = New System.Windows.Forms.Label
        Me.k_minus = New System.Windows.Forms.Label
        Me.k_equals = New System.Windows.Forms.Label
        Me.k_bksp = New System.Windows.Forms.Label
        Me.k_enter = New System.Windows.Forms.Label
        Me.k_q = New System.Windows.Forms.Label
        Me.k_w = New System.Windows.Forms.Label
        Me.k_e = New System.Windows.Forms.Label
        Me.k_r = New System.Windows.Forms.Label
        Me.k_t = New System.Windows.Forms.Label
        Me.k_y = New System.Windows.Forms.Label
        Me.k_u = New System.Windows.Forms.Label
        Me.k_i = New System.Windows.Forms.Label
        Me.k_o = New System.Windows.Forms.Label
        Me.k_p = New System.Windows.Forms.Label
        Me.k_OpenBracket = New System.Windows.Forms.Label
        Me.k_ClosedBracket = New System.Windows.Forms.Label
        Me.k_a = New System.Windows.Forms.Label
        Me.k_s = New System.Windows.Forms.Label
        Me.k_d = New System.Windows.Forms.Label
        Me.k_f = New System.Windows.Forms.Label
        Me.k_g = New System.Windows.Forms.Label
        Me.k_h = New System.Windows.Forms.Label
        Me.k_j = New System.Windows.Forms.Label
        Me.k_k = New System.Windows.Forms.Label
        Me.k_l = New System.Windows.Forms.Label
        Me.k_SemiColon = New System.Windows.Forms.Label
        Me.k_BackSlash = New System.Windows.Forms.Label
        Me.k_Shift = New System.Windows.Forms.Label
        Me.k_z = New System.Windows.Forms.Label
        Me.k_x = New System.Windows.Forms.Label
        Me.k_c = New System.Windows.Forms.Label
        Me.k_v = New System.Windows.Forms.Label
        Me.k_b = New System.Windows.Forms.Label
        Me.k_n = New System.Windows.Forms.Label
        Me.k_m = New System.Windows.Forms.Label
        Me.k_comma = New System.Windows.Forms.Label
        Me.k_dot = New System.Windows.Forms.Label
        Me.k_ForwardSlash = New System.Windows.Forms.Label
        Me.k_tilde = New System.Windows.Forms.Label
        Me.k_space = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.k_cap = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.k_apostrophe = New System.Windows.Forms.Label
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KeyboardText
        '
        Me.KeyboardText.BackColor = System.Drawing.Color.White
        Me.KeyboardText.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.KeyboardText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyboardText.Location = New System.Drawing.Point(133, 23)
        Me.KeyboardText.Name = "KeyboardText"
        Me.KeyboardText.Size = New System.Drawing.Size(525, 13)
        Me.KeyboardText.TabIndex = 1
        Me.KeyboardText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(-1, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(800, 309)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'k_1
        '
        Me.k_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_1.Location = New System.Drawing.Point(63, 63)
        Me.k_1.Name = "k_1"
        Me.k_1.Size = New System.Drawing.Size(27, 23)
        Me.k_1.TabIndex = 17
        Me.k_1.Text = "1"
        Me.k_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_2
        '
        Me.k_2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_2.Location = New System.Drawing.Point(116, 63)
        Me.k_2.Name = "k_2"
        Me.k_2.Size = New System.Drawing.Size(27, 23)
        Me.k_2.TabIndex = 18
        Me.k_2.Text = "2"
        Me.k_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_3
        '
        Me.k_3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_3.Location = New System.Drawing.Point(167, 63)
        Me.k_3.Name = "k_3"
        Me.k_3.Size = New System.Drawing.Size(27, 23)
        Me.k_3.TabIndex = 19
        Me.k_3.Text = "3"
        Me.k_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_4
        '
        Me.k_4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_4.Location = New System.Drawing.Point(220, 62)
        Me.k_4.Name = "k_4"
        Me.k_4.Size = New System.Drawing.Size(27, 23)
        Me.k_4.TabIndex = 20
        Me.k_4.Text = "4"
        Me.k_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_5
        '
        Me.k_5.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_5.Location = New System.Drawing.Point(271, 63)
        Me.k_5.Name = "k_5"
        Me.k_5.Size = New System.Drawing.Size(27, 23)
        Me.k_5.TabIndex = 21
        Me.k_5.Text = "5"
        Me.k_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_6
        '
        Me.k_6.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_6.Location = New System.Drawing.Point(322, 63)
        Me.k_6.Name = "k_6"
        Me.k_6.Size = New System.Drawing.Size(27, 23)
        Me.k_6.TabIndex = 22
        Me.k_6.Text = "6"
        Me.k_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_7
        '
        Me.k_7.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_7.Location = New System.Drawing.Point(374, 63)
        Me.k_7.Name = "k_7"
        Me.k_7.Size = New System.Drawing.Size(27, 23)
        Me.k_7.TabIndex = 23
        Me.k_7.Text = "7"
        Me.k_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_8
        '
        Me.k_8.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_8.Location = New System.Drawing.Point(425, 63)
        Me.k_8.Name = "k_8"
        Me.k_8.Size = New System.Drawing.Size(27, 23)
        Me.k_8.TabIndex = 24
        Me.k_8.Text = "8"
        Me.k_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_9
        '
        Me.k_9.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_9.Location = New System.Drawing.Point(477, 63)
        Me.k_9.Name = "k_9"
        Me.k_9.Size = New System.Drawing.Size(27, 23)
        Me.k_9.TabIndex = 25
        Me.k_9.Text = "9"
        Me.k_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_0
        '
        Me.k_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_0.Location = New System.Drawing.Point(528, 63)
        Me.k_0.Name = "k_0"
        Me.k_0.Size = New System.Drawing.Size(27, 23)
        Me.k_0.TabIndex = 26
        Me.k_0.Text = "0"
        Me.k_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_minus
        '
        Me.k_minus.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_minus.Location = New System.Drawing.Point(579, 63)
        Me.k_minus.Name = "k_minus"
        Me.k_minus.Size = New System.Drawing.Size(27, 23)
        Me.k_minus.TabIndex = 27
        Me.k_minus.Text = "-"
        Me.k_minus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_equals
        '
        Me.k_equals.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_equals.Location = New System.Drawing.Point(634, 63)
        Me.k_equals.Name = "k_equals"
        Me.k_equals.Size = New System.Drawing.Size(43, 23)
        Me.k_equals.TabIndex = 28
        Me.k_equals.Text = "="
        Me.k_equals.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_bksp
        '
        Me.k_bksp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_bksp.Location = New System.Drawing.Point(705, 63)
        Me.k_bksp.Name = "k_bksp"
        Me.k_bksp.Size = New System.Drawing.Size(72, 23)
        Me.k_bksp.TabIndex = 29
        Me.k_bksp.Text = "BKSP"
        Me.k_bksp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_enter
        '
        Me.k_enter.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_enter.Location = New System.Drawing.Point(705, 113)
        Me.k_enter.Name = "k_enter"
        Me.k_enter.Size = New System.Drawing.Size(69, 74)
        Me.k_enter.TabIndex = 30
        Me.k_enter.Text = "Enter"
        Me.k_enter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_q
        '
        Me.k_q.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_q.Location = New System.Drawing.Point(73, 113)
        Me.k_q.Name = "k_q"
        Me.k_q.Size = New System.Drawing.Size(27, 23)
        Me.k_q.TabIndex = 31
        Me.k_q.Text = "q"
        Me.k_q.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_w
        '
        Me.k_w.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_w.Location = New System.Drawing.Point(125, 113)
        Me.k_w.Name = "k_w"
        Me.k_w.Size = New System.Drawing.Size(27, 23)
        Me.k_w.TabIndex = 32
        Me.k_w.Text = "w"
        Me.k_w.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_e
        '
        Me.k_e.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_e.Location = New System.Drawing.Point(176, 113)
        Me.k_e.Name = "k_e"
        Me.k_e.Size = New System.Drawing.Size(27, 23)
        Me.k_e.TabIndex = 33
        Me.k_e.Text = "e"
        Me.k_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_r
        '
        Me.k_r.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_r.Location = New System.Drawing.Point(228, 113)
        Me.k_r.Name = "k_r"
        Me.k_r.Size = New System.Drawing.Size(27, 23)
        Me.k_r.TabIndex = 34
        Me.k_r.Text = "r"
        Me.k_r.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_t
        '
        Me.k_t.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_t.Location = New System.Drawing.Point(280, 113)
        Me.k_t.Name = "k_t"
        Me.k_t.Size = New System.Drawing.Size(27, 23)
        Me.k_t.TabIndex = 35
        Me.k_t.Text = "t"
        Me.k_t.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_y
        '
        Me.k_y.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_y.Location = New System.Drawing.Point(332, 113)
        Me.k_y.Name = "k_y"
        Me.k_y.Size = New System.Drawing.Size(27, 23)
        Me.k_y.TabIndex = 36
        Me.k_y.Text = "y"
        Me.k_y.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_u
        '
        Me.k_u.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_u.Location = New System.Drawing.Point(384, 113)
        Me.k_u.Name = "k_u"
        Me.k_u.Size = New System.Drawing.Size(27, 23)
        Me.k_u.TabIndex = 37
        Me.k_u.Text = "u"
        Me.k_u.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_i
        '
        Me.k_i.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_i.Location = New System.Drawing.Point(437, 113)
        Me.k_i.Name = "k_i"
        Me.k_i.Size = New System.Drawing.Size(27, 23)
        Me.k_i.TabIndex = 38
        Me.k_i.Text = "i"
        Me.k_i.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_o
        '
        Me.k_o.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_o.Location = New System.Drawing.Point(487, 113)
        Me.k_o.Name = "k_o"
        Me.k_o.Size = New System.Drawing.Size(27, 23)
        Me.k_o.TabIndex = 39
        Me.k_o.Text = "o"
        Me.k_o.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_p
        '
        Me.k_p.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_p.Location = New System.Drawing.Point(538, 113)
        Me.k_p.Name = "k_p"
        Me.k_p.Size = New System.Drawing.Size(27, 23)
        Me.k_p.TabIndex = 40
        Me.k_p.Text = "p"
        Me.k_p.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_OpenBracket
        '
        Me.k_OpenBracket.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_OpenBracket.Location = New System.Drawing.Point(590, 113)
        Me.k_OpenBracket.Name = "k_OpenBracket"
        Me.k_OpenBracket.Size = New System.Drawing.Size(27, 23)
        Me.k_OpenBracket.TabIndex = 41
        Me.k_OpenBracket.Text = "["
        Me.k_OpenBracket.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_ClosedBracket
        '
        Me.k_ClosedBracket.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_ClosedBracket.Location = New System.Drawing.Point(648, 113)
        Me.k_ClosedBracket.Name = "k_ClosedBracket"
        Me.k_ClosedBracket.Size = New System.Drawing.Size(29, 23)
        Me.k_ClosedBracket.TabIndex = 42
        Me.k_ClosedBracket.Text = "]"
        Me.k_ClosedBracket.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_a
        '
        Me.k_a.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_a.Location = New System.Drawing.Point(82, 164)
        Me.k_a.Name = "k_a"
        Me.k_a.Size = New System.Drawing.Size(27, 23)
        Me.k_a.TabIndex = 43
        Me.k_a.Text = "a"
        Me.k_a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_s
        '
        Me.k_s.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_s.Location = New System.Drawing.Point(132, 164)
        Me.k_s.Name = "k_s"
        Me.k_s.Size = New System.Drawing.Size(27, 23)
        Me.k_s.TabIndex = 44
        Me.k_s.Text = "s"
        Me.k_s.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_d
        '
        Me.k_d.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_d.Location = New System.Drawing.Point(185, 164)
        Me.k_d.Name = "k_d"
        Me.k_d.Size = New System.Drawing.Size(27, 23)
        Me.k_d.TabIndex = 45
        Me.k_d.Text = "d"
        Me.k_d.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_f
        '
        Me.k_f.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_f.Location = New System.Drawing.Point(236, 164)
        Me.k_f.Name = "k_f"
        Me.k_f.Size = New System.Drawing.Size(27, 23)
        Me.k_f.TabIndex = 46
        Me.k_f.Text = "f"
        Me.k_f.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_g
        '
        Me.k_g.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_g.Location = New System.Drawing.Point(288, 164)
        Me.k_g.Name = "k_g"
        Me.k_g.Size = New System.Drawing.Size(27, 23)
        Me.k_g.TabIndex = 47
        Me.k_g.Text = "g"
        Me.k_g.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_h
        '
        Me.k_h.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_h.Location = New System.Drawing.Point(340, 164)
        Me.k_h.Name = "k_h"
        Me.k_h.Size = New System.Drawing.Size(27, 23)
        Me.k_h.TabIndex = 48
        Me.k_h.Text = "h"
        Me.k_h.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_j
        '
        Me.k_j.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_j.Location = New System.Drawing.Point(392, 164)
        Me.k_j.Name = "k_j"
        Me.k_j.Size = New System.Drawing.Size(27, 23)
        Me.k_j.TabIndex = 49
        Me.k_j.Text = "j"
        Me.k_j.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_k
        '
        Me.k_k.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_k.Location = New System.Drawing.Point(443, 164)
        Me.k_k.Name = "k_k"
        Me.k_k.Size = New System.Drawing.Size(27, 23)
        Me.k_k.TabIndex = 50
        Me.k_k.Text = "k"
        Me.k_k.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_l
        '
        Me.k_l.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_l.Location = New System.Drawing.Point(494, 164)
        Me.k_l.Name = "k_l"
        Me.k_l.Size = New System.Drawing.Size(27, 23)
        Me.k_l.TabIndex = 51
        Me.k_l.Text = "l"
        Me.k_l.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_SemiColon
        '
        Me.k_SemiColon.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_SemiColon.Location = New System.Drawing.Point(547, 164)
        Me.k_SemiColon.Name = "k_SemiColon"
        Me.k_SemiColon.Size = New System.Drawing.Size(27, 23)
        Me.k_SemiColon.TabIndex = 52
        Me.k_SemiColon.Text = ";"
        Me.k_SemiColon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_BackSlash
        '
        Me.k_BackSlash.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_BackSlash.Location = New System.Drawing.Point(650, 164)
        Me.k_BackSlash.Name = "k_BackSlash"
        Me.k_BackSlash.Size = New System.Drawing.Size(27, 23)
        Me.k_BackSlash.TabIndex = 54
        Me.k_BackSlash.Text = "\"
        Me.k_BackSlash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_Shift
        '
        Me.k_Shift.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_Shift.Location = New System.Drawing.Point(24, 213)
        Me.k_Shift.Name = "k_Shift"
        Me.k_Shift.Size = New System.Drawing.Size(52, 23)
        Me.k_Shift.TabIndex = 55
        Me.k_Shift.Text = "Shift"
        Me.k_Shift.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_z
        '
        Me.k_z.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_z.Location = New System.Drawing.Point(105, 213)
        Me.k_z.Name = "k_z"
        Me.k_z.Size = New System.Drawing.Size(27, 23)
        Me.k_z.TabIndex = 56
        Me.k_z.Text = "z"
        Me.k_z.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_x
        '
        Me.k_x.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_x.Location = New System.Drawing.Point(159, 213)
        Me.k_x.Name = "k_x"
        Me.k_x.Size = New System.Drawing.Size(27, 23)
        Me.k_x.TabIndex = 57
        Me.k_x.Text = "x"
        Me.k_x.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_c
        '
        Me.k_c.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_c.Location = New System.Drawing.Point(209, 213)
        Me.k_c.Name = "k_c"
        Me.k_c.Size = New System.Drawing.Size(27, 23)
        Me.k_c.TabIndex = 58
        Me.k_c.Text = "c"
        Me.k_c.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_v
        '
        Me.k_v.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_v.Location = New System.Drawing.Point(261, 213)
        Me.k_v.Name = "k_v"
        Me.k_v.Size = New System.Drawing.Size(27, 23)
        Me.k_v.TabIndex = 59
        Me.k_v.Text = "v"
        Me.k_v.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_b
        '
        Me.k_b.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_b.Location = New System.Drawing.Point(312, 213)
        Me.k_b.Name = "k_b"
        Me.k_b.Size = New System.Drawing.Size(27, 23)
        Me.k_b.TabIndex = 60
        Me.k_b.Text = "b"
        Me.k_b.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_n
        '
        Me.k_n.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_n.Location = New System.Drawing.Point(364, 213)
        Me.k_n.Name = "k_n"
        Me.k_n.Size = New System.Drawing.Size(27, 23)
        Me.k_n.TabIndex = 61
        Me.k_n.Text = "n"
        Me.k_n.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_m
        '
        Me.k_m.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_m.Location = New System.Drawing.Point(416, 213)
        Me.k_m.Name = "k_m"
        Me.k_m.Size = New System.Drawing.Size(27, 23)
        Me.k_m.TabIndex = 62
        Me.k_m.Text = "m"
        Me.k_m.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_comma
        '
        Me.k_comma.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_comma.Location = New System.Drawing.Point(466, 213)
        Me.k_comma.Name = "k_comma"
        Me.k_comma.Size = New System.Drawing.Size(27, 23)
        Me.k_comma.TabIndex = 63
        Me.k_comma.Text = ","
        Me.k_comma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_dot
        '
        Me.k_dot.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_dot.Location = New System.Drawing.Point(521, 213)
        Me.k_dot.Name = "k_dot"
        Me.k_dot.Size = New System.Drawing.Size(27, 23)
        Me.k_dot.TabIndex = 64
        Me.k_dot.Text = "."
        Me.k_dot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_ForwardSlash
        '
        Me.k_ForwardSlash.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_ForwardSlash.Location = New System.Drawing.Point(571, 213)
        Me.k_ForwardSlash.Name = "k_ForwardSlash"
        Me.k_ForwardSlash.Size = New System.Drawing.Size(27, 23)
        Me.k_ForwardSlash.TabIndex = 65
        Me.k_ForwardSlash.Text = "/"
        Me.k_ForwardSlash.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_tilde
        '
        Me.k_tilde.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_tilde.Location = New System.Drawing.Point(24, 63)
        Me.k_tilde.Name = "k_tilde"
        Me.k_tilde.Size = New System.Drawing.Size(17, 23)
        Me.k_tilde.TabIndex = 67
        Me.k_tilde.Text = "`"
        Me.k_tilde.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_space
        '
        Me.k_space.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_space.Location = New System.Drawing.Point(184, 263)
        Me.k_space.Name = "k_space"
        Me.k_space.Size = New System.Drawing.Size(320, 23)
        Me.k_space.TabIndex = 68
        Me.k_space.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(709, 244)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 42)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 69
        Me.PictureBox2.TabStop = False
        '
        'k_cap
        '
        Me.k_cap.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_cap.Location = New System.Drawing.Point(715, 254)
        Me.k_cap.Name = "k_cap"
        Me.k_cap.Size = New System.Drawing.Size(52, 23)
        Me.k_cap.TabIndex = 70
        Me.k_cap.Text = "CAP"
        Me.k_cap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(728, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 39)
        Me.Label1.TabIndex = 71
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(612, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 50)
        Me.Label2.TabIndex = 72
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'k_apostrophe
        '
        Me.k_apostrophe.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.k_apostrophe.Location = New System.Drawing.Point(599, 164)
        Me.k_apostrophe.Name = "k_apostrophe"
        Me.k_apostrophe.Size = New System.Drawing.Size(27, 23)
        Me.k_apostrophe.TabIndex = 53
        Me.k_apostrophe.Text = "'"
        Me.k_apostrophe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Keyboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(797, 309)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.k_cap)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.k_space)
        Me.Controls.Add(Me.k_tilde)
        Me.Controls.Add(Me.k_ForwardSlash)
        Me.Controls.Add(Me.k_dot)
        Me.Controls.Add(Me.k_comma)
        Me.Controls.Add(Me.k_m)
        Me.Controls.Add(Me.k_n)
        Me.Controls.Add(Me.k_b)
        Me.Controls.Add(Me.k_v)
        Me.Controls.Add(Me.k_c)
        Me.Controls.Add(Me.k_x)
        Me.Controls.Add(Me.k_z)
        Me.Controls.Add(Me.k_Shift)
        Me.Controls.Add(Me.k_BackSlash)
        Me.Controls.Add(Me.k_apostrophe)
        Me.Controls.Add(Me.k_SemiColon)
        Me.Controls.Add(Me.k_l)
        Me.Controls.Add(Me.k_k)
        Me.Controls.Add(Me.k_j)
        Me.Controls.Add(Me.k_h)
        Me.Controls.Add(Me.k_g)
        Me.Controls.Add(Me.k_f)
        Me.Controls.Add(Me.k_d)
        Me.Controls.Add(Me.k_s)
        Me.Controls.Add(Me.k_a)
        Me.Controls.Add(Me.k_ClosedBracket)
        Me.Controls.Add(Me.k_OpenBracket)
        Me.Controls.Add(Me.k_p)
        Me.Controls.Add(Me.k_o)
        Me.Controls.Add(Me.k_i)
        Me.Controls.Add(Me.k_u)
        Me.Controls.Add(Me.k_y)
        Me.Controls.Add(Me.k_t)
        Me.Controls.Add(Me.k_r)
        Me.Controls.Add(Me.k_e)
        Me.Controls.Add(Me.k_w)
        Me.Controls.Add(Me.k_q)
        Me.Controls.Add(Me.k_enter)
        Me.Controls.Add(Me.k_bksp)
        Me.Controls.Add(Me.k_equals)
        Me.Controls.Add(Me.k_minus)
        Me.Controls.Add(Me.k_0)
        Me.Controls.Add(Me.k_9)
        Me.Controls.Add(Me.k_8)
        Me.Controls.Add(Me.k_7)
        Me.Controls.Add(Me.k_6)
        Me.Controls.Add(Me.k_5)
        Me.Controls.Add(Me.k_4)
        Me.Controls.Add(Me.k_3)
        Me.Controls.Add(Me.k_2)
        Me.Controls.Add(Me.k_1)
        Me.Controls.Add(Me.KeyboardText)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Keyboard"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents KeyboardText As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents k_1 As System.Windows.Forms.Label
    Friend WithEvents k_2 As System.Windows.Forms.Label
    Friend WithEvents k_3 As System.Windows.Forms.Label
    Friend WithEvents k_4 As System.Windows.Forms.Label
    Friend WithEvents k_5 As System.Windows.Forms.Label
    Friend WithEvents k_6 As System.Windows.Forms.Label
    Friend WithEvents k_7 As System.Windows.Forms.Label
    Friend WithEvents k_8 As System.Windows.Forms.Label
    Friend WithEvents k_9 As System.Windows.Forms.Label
    Friend WithEvents k_0 As System.Windows.Forms.Label
    Friend WithEvents k_minus As System.Windows.Forms.Label
    Friend WithEvents k_equals As System.Windows.Forms.Label
    Friend WithEvents k_bksp As System.Windows.Forms.Label
    Friend WithEvents k_enter As System.Windows.Forms.Label
    Friend WithEvents k_q As System.Windows.Forms.Label
    Friend WithEvents k_w As System.Windows.Forms.Label
    Friend WithEvents k_e As System.Windows.Forms.Label
    Friend WithEvents k_r As System.Windows.Forms.Label
    Friend WithEvents k_t As System.Windows.Forms.Label
    Friend WithEvents k_y As System.Windows.Forms.Label
    Friend WithEvents k_u As System.Windows.Forms.Label
    Friend WithEvents k_i As System.Windows.Forms.Label
    Friend WithEvents k_o As System.Windows.Forms.Label
    Friend WithEvents k_p As System.Windows.Forms.Label
    Friend WithEvents k_OpenBracket As System.Windows.Forms.Label
    Friend WithEvents k_ClosedBracket As System.Windows.Forms.Label
    Friend WithEvents k_a As System.Windows.Forms.Label
    Friend WithEvents k_s As System.Windows.Forms.Label
    Friend WithEvents k_d As System.Windows.Forms.Label
    Friend WithEvents k_f As System.Windows.Forms.Label
    Friend WithEvents k_g As System.Windows.Forms.Label
    Friend WithEvents k_h As System.Windows.Forms.Label
    Friend WithEvents k_j As System.Windows.Forms.Label
    Friend WithEvents k_k As System.Windows.Forms.Label
    Friend WithEvents k_l As System.Windows.Forms.Label
    Friend WithEvents k_SemiColon As System.Windows.Forms.Label
    Friend WithEvents k_BackSlash As System.Windows.Forms.Label
    Friend WithEvents k_Shift As System.Windows.Forms.Label
    Friend WithEvents k_z As System.Windows.Forms.Label
    Friend WithEvents k_x As System.Windows.Forms.Label
    Friend WithEvents k_c As System.Windows.Forms.Label
    Friend WithEvents k_v As System.Windows.Forms.Label
    Friend WithEvents k_b As System.Windows.Forms.Label
    Friend WithEvents k_n As System.Windows.Forms.Label
    Friend WithEvents k_m As System.Windows.Forms.Label
    Friend WithEvents k_comma As System.Windows.Forms.Label
    Friend WithEvents k_dot As System.Windows.Forms.Label
    Friend WithEvents k_ForwardSlash As System.Windows.Forms.Label
    Friend WithEvents k_tilde As System.Windows.Forms.Label
    Friend WithEvents k_space As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents k_cap As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents k_apostrophe As System.Windows.Forms.Label
End Class
