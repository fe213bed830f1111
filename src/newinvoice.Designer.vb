<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class newinvoice
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents p_logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents l_from3 As System.Windows.Forms.Label
    Friend WithEvents l_from2 As System.Windows.Forms.Label
    Friend WithEvents l_from1 As System.Windows.Forms.Label
    Friend WithEvents l_from As System.Windows.Forms.Label
    Friend WithEvents l_to As System.Windows.Forms.Label
    Friend WithEvents l_to3 As System.Windows.Forms.Label
    Friend WithEvents l_to2 As System.Windows.Forms.Label
    Friend WithEvents l_to1 As System.Windows.Forms.Label
    Friend WithEvents b_print As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_option4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_option1 As System.Windows.Forms.Label
    Friend WithEvents l_option2 As System.Windows.Forms.Label
    Friend WithEvents l_option3 As System.Windows.Forms.Label
    Friend WithEvents t_date As System.Windows.Forms.TextBox
    Friend WithEvents t_invoice As System.Windows.Forms.TextBox
    Friend WithEvents t_po As System.Windows.Forms.TextBox
    Friend WithEvents t_terms As System.Windows.Forms.TextBox
    Friend WithEvents t_user As System.Windows.Forms.TextBox
    Friend WithEvents t_option2 As System.Windows.Forms.TextBox
    Friend WithEvents t_option3 As System.Windows.Forms.TextBox
    Friend WithEvents t_option4 As System.Windows.Forms.TextBox
    Friend WithEvents l_change_them As System.Windows.Forms.Label
    Friend WithEvents qp As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dp As System.Windows.Forms.Panel
    Friend WithEvents pp As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents tap As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents topp As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents l_q9 As System.Windows.Forms.Label
    Friend WithEvents l_q1 As System.Windows.Forms.Label
    Friend WithEvents l_q8 As System.Windows.Forms.Label
    Friend WithEvents l_q6 As System.Windows.Forms.Label
    Friend WithEvents l_q5 As System.Windows.Forms.Label
    Friend WithEvents l_d1 As System.Windows.Forms.Label
    Friend WithEvents l_q7 As System.Windows.Forms.Label
    Friend WithEvents l_d8 As System.Windows.Forms.Label
    Friend WithEvents l_d7 As System.Windows.Forms.Label
    Friend WithEvents l_d6 As System.Windows.Forms.Label
    Friend WithEvents l_d5 As System.Windows.Forms.Label
    Friend WithEvents l_d2 As System.Windows.Forms.Label
    Friend WithEvents l_p9 As System.Windows.Forms.Label
    Friend WithEvents l_p8 As System.Windows.Forms.Label
    Friend WithEvents l_p7 As System.Windows.Forms.Label
    Friend WithEvents l_p6 As System.Windows.Forms.Label
    Friend WithEvents l_p5 As System.Windows.Forms.Label
    Friend WithEvents l_p4 As System.Windows.Forms.Label
    Friend WithEvents l_p3 As System.Windows.Forms.Label
    Friend WithEvents l_p2 As System.Windows.Forms.Label
    Friend WithEvents l_p1 As System.Windows.Forms.Label
    Friend WithEvents l_d3 As System.Windows.Forms.Label
    Friend WithEvents l_d4 As System.Windows.Forms.Label
    Friend WithEvents l_d9 As System.Windows.Forms.Label
    Friend WithEvents PrintInvoice As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Info As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents b_cancel As System.Windows.Forms.Button
    Friend WithEvents b_email As System.Windows.Forms.Button
    Friend WithEvents l_q4 As System.Windows.Forms.Label
    Friend WithEvents l_q3 As System.Windows.Forms.Label
    Friend WithEvents l_q2 As System.Windows.Forms.Label
    Friend WithEvents l_t9 As System.Windows.Forms.Label
    Friend WithEvents l_t8 As System.Windows.Forms.Label
    Friend WithEvents l_t7 As System.Windows.Forms.Label
    Friend WithEvents l_t6 As System.Windows.Forms.Label
    Friend WithEvents l_t5 As System.Windows.Forms.Label
    Friend WithEvents l_t4 As System.Windows.Forms.Label
    Friend WithEvents l_t3 As System.Windows.Forms.Label
    Friend WithEvents l_t2 As System.Windows.Forms.Label
    Friend WithEvents l_t1 As System.Windows.Forms.Label
    Friend WithEvents l_total9 As System.Windows.Forms.Label
    Friend WithEvents l_total8 As System.Windows.Forms.Label
    Friend WithEvents l_total7 As System.Windows.Forms.Label
    Friend WithEvents l_total6 As System.Windows.Forms.Label
    Friend WithEvents l_total5 As System.Windows.Forms.Label
    Friend WithEvents l_total4 As System.Windows.Forms.Label
    Friend WithEvents l_total3 As System.Windows.Forms.Label
    Friend WithEvents l_total2 As System.Windows.Forms.Label
    Friend WithEvents l_total1 As System.Windows.Forms.Label
    Friend WithEvents b_help As System.Windows.Forms.Button
    Friend WithEvents l_num1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents p_itemnum As System.Windows.Forms.Panel
    Friend WithEvents l_num9 As System.Windows.Forms.Label
    Friend WithEvents l_num8 As System.Windows.Forms.Label
    Friend WithEvents l_num7 As System.Windows.Forms.Label
    Friend WithEvents l_num6 As System.Windows.Forms.Label
    Friend WithEvents l_num5 As System.Windows.Forms.Label
    Friend WithEvents l_num4 As System.Windows.Forms.Label
    Friend WithEvents l_num3 As System.Windows.Forms.Label
    Friend WithEvents l_num2 As System.Windows.Forms.Label
    Friend WithEvents b_SaveOnly As System.Windows.Forms.Button

End Class
