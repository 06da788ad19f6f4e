<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAnswer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAnswer))
        Me.Btn_Result = New System.Windows.Forms.Button()
        Me.pic_right = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pic_wrong = New System.Windows.Forms.PictureBox()
        CType(Me.pic_right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_wrong, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Btn_Result
        '
        Me.Btn_Result.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_Result.Image = CType(resources.GetObject("Btn_Result.Image"), System.Drawing.Image)
        Me.Btn_Result.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Result.Location = New System.Drawing.Point(163, 232)
        Me.Btn_Result.Name = "Btn_Result"
        Me.Btn_Result.Size = New System.Drawing.Size(70, 41)
        Me.Btn_Result.TabIndex = 1
        Me.Btn_Result.Text = "OK"
        Me.Btn_Result.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Result.UseVisualStyleBackColor = True
        '
        'pic_right
        '
        Me.pic_right.Image = My.Resources.Resources.Right
        Me.pic_right.Location = New System.Drawing.Point(45, 27)
        Me.pic_right.Name = "pic_right"
        Me.pic_right.Size = New System.Drawing.Size(302, 185)
        Me.pic_right.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_right.TabIndex = 0
        Me.pic_right.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(94, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 25)
        Me.Label1.TabIndex = 2
        '
        'pic_wrong
        '
        Me.pic_wrong.Image = My.Resources.Resources.Wrong
        Me.pic_wrong.Location = New System.Drawing.Point(45, 27)
        Me.pic_wrong.Name = "pic_wrong"
        Me.pic_wrong.Size = New System.Drawing.Size(302, 185)
        Me.pic_wrong.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic_wrong.TabIndex = 3
        Me.pic_wrong.TabStop = False
        '
        'FrmAnswer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 296)
        Me.Controls.Add(Me.pic_wrong)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Result)
        Me.Controls.Add(Me.pic_right)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmAnswer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Result"
        CType(Me.pic_right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_wrong, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic_right As System.Windows.Forms.PictureBox
    Friend WithEvents Btn_Result As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pic_wrong As System.Windows.Forms.PictureBox
End Class
