<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDeletePassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDeletePassword))
        Me.lbl_hinttext = New System.Windows.Forms.Label()
        Me.lbl_hint = New System.Windows.Forms.Label()
        Me.txt_cancel = New System.Windows.Forms.Button()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txt_password = New System.Windows.Forms.TextBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl_hinttext
        '
        Me.lbl_hinttext.AutoSize = True
        Me.lbl_hinttext.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hinttext.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl_hinttext.Location = New System.Drawing.Point(113, 39)
        Me.lbl_hinttext.Name = "lbl_hinttext"
        Me.lbl_hinttext.Size = New System.Drawing.Size(38, 18)
        Me.lbl_hinttext.TabIndex = 21
        Me.lbl_hinttext.Text = "Hint"
        Me.lbl_hinttext.Visible = False
        '
        'lbl_hint
        '
        Me.lbl_hint.AutoSize = True
        Me.lbl_hint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_hint.ForeColor = System.Drawing.Color.Blue
        Me.lbl_hint.Location = New System.Drawing.Point(113, 9)
        Me.lbl_hint.Name = "lbl_hint"
        Me.lbl_hint.Size = New System.Drawing.Size(38, 18)
        Me.lbl_hint.TabIndex = 20
        Me.lbl_hint.Text = "Hint"
        '
        'txt_cancel
        '
        Me.txt_cancel.Image = CType(resources.GetObject("txt_cancel.Image"), System.Drawing.Image)
        Me.txt_cancel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.txt_cancel.Location = New System.Drawing.Point(237, 107)
        Me.txt_cancel.Name = "txt_cancel"
        Me.txt_cancel.Size = New System.Drawing.Size(107, 55)
        Me.txt_cancel.TabIndex = 19
        Me.txt_cancel.Text = "Cancel"
        Me.txt_cancel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txt_cancel.UseVisualStyleBackColor = True
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(57, 74)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(53, 13)
        Me.label1.TabIndex = 18
        Me.label1.Text = "Password"
        '
        'txt_password
        '
        Me.txt_password.Location = New System.Drawing.Point(116, 71)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.Size = New System.Drawing.Size(228, 20)
        Me.txt_password.TabIndex = 17
        '
        'btn_ok
        '
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_ok.Location = New System.Drawing.Point(116, 107)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(107, 55)
        Me.btn_ok.TabIndex = 16
        Me.btn_ok.Text = "OK"
        Me.btn_ok.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'FrmDeletePassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(401, 187)
        Me.Controls.Add(Me.lbl_hinttext)
        Me.Controls.Add(Me.lbl_hint)
        Me.Controls.Add(Me.txt_cancel)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.btn_ok)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDeletePassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enter Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl_hinttext As System.Windows.Forms.Label
    Private WithEvents lbl_hint As System.Windows.Forms.Label
    Private WithEvents txt_cancel As System.Windows.Forms.Button
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txt_password As System.Windows.Forms.TextBox
    Private WithEvents btn_ok As System.Windows.Forms.Button
End Class
