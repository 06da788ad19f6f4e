<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPassword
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPassword))
        Me.txt_cancel = New System.Windows.Forms.Button()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txt_hint = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txt_password = New System.Windows.Forms.TextBox()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txt_cancel
        '
        Me.txt_cancel.Image = CType(resources.GetObject("txt_cancel.Image"), System.Drawing.Image)
        Me.txt_cancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txt_cancel.Location = New System.Drawing.Point(239, 81)
        Me.txt_cancel.Name = "txt_cancel"
        Me.txt_cancel.Size = New System.Drawing.Size(95, 23)
        Me.txt_cancel.TabIndex = 14
        Me.txt_cancel.Text = "Cancel"
        Me.txt_cancel.UseVisualStyleBackColor = True
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(18, 46)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(26, 13)
        Me.label2.TabIndex = 13
        Me.label2.Text = "Hint"
        '
        'txt_hint
        '
        Me.txt_hint.Location = New System.Drawing.Point(106, 43)
        Me.txt_hint.Name = "txt_hint"
        Me.txt_hint.Size = New System.Drawing.Size(228, 20)
        Me.txt_hint.TabIndex = 12
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(18, 20)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(53, 13)
        Me.label1.TabIndex = 11
        Me.label1.Text = "Password"
        '
        'txt_password
        '
        Me.txt_password.Location = New System.Drawing.Point(106, 17)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.Size = New System.Drawing.Size(228, 20)
        Me.txt_password.TabIndex = 10
        '
        'btn_ok
        '
        Me.btn_ok.Image = CType(resources.GetObject("btn_ok.Image"), System.Drawing.Image)
        Me.btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_ok.Location = New System.Drawing.Point(106, 81)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(78, 23)
        Me.btn_ok.TabIndex = 9
        Me.btn_ok.Text = "Ok"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'FrmPassword
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(358, 132)
        Me.Controls.Add(Me.txt_cancel)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txt_hint)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.txt_password)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPassword"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txt_cancel As System.Windows.Forms.Button
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txt_hint As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txt_password As System.Windows.Forms.TextBox
    Private WithEvents btn_ok As System.Windows.Forms.Button
End Class
