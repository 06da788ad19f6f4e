<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTest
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTest))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.grp_ques = New System.Windows.Forms.GroupBox()
        Me.txt_answer = New System.Windows.Forms.TextBox()
        Me.Btn_exit = New System.Windows.Forms.Button()
        Me.lbl_counter = New System.Windows.Forms.Label()
        Me.Btn_ok = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.tbarRateOfSpeech = New System.Windows.Forms.TrackBar()
        Me.grp_ques.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbarRateOfSpeech, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 471)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 39)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "Speak:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grp_ques
        '
        Me.grp_ques.Controls.Add(Me.txt_answer)
        Me.grp_ques.Location = New System.Drawing.Point(119, 510)
        Me.grp_ques.Name = "grp_ques"
        Me.grp_ques.Size = New System.Drawing.Size(493, 77)
        Me.grp_ques.TabIndex = 32
        Me.grp_ques.TabStop = False
        '
        'txt_answer
        '
        Me.txt_answer.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_answer.Location = New System.Drawing.Point(6, 12)
        Me.txt_answer.Multiline = True
        Me.txt_answer.Name = "txt_answer"
        Me.txt_answer.Size = New System.Drawing.Size(481, 60)
        Me.txt_answer.TabIndex = 0
        '
        'Btn_exit
        '
        Me.Btn_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_exit.Image = CType(resources.GetObject("Btn_exit.Image"), System.Drawing.Image)
        Me.Btn_exit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_exit.Location = New System.Drawing.Point(712, 464)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(59, 29)
        Me.Btn_exit.TabIndex = 29
        Me.Btn_exit.Text = "Exit"
        Me.Btn_exit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_exit.UseVisualStyleBackColor = True
        '
        'lbl_counter
        '
        Me.lbl_counter.AutoSize = True
        Me.lbl_counter.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_counter.Location = New System.Drawing.Point(666, 7)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(105, 39)
        Me.lbl_counter.TabIndex = 31
        Me.lbl_counter.Text = "1 of xxx"
        '
        'Btn_ok
        '
        Me.Btn_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_ok.Image = CType(resources.GetObject("Btn_ok.Image"), System.Drawing.Image)
        Me.Btn_ok.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_ok.Location = New System.Drawing.Point(621, 522)
        Me.Btn_ok.Name = "Btn_ok"
        Me.Btn_ok.Size = New System.Drawing.Size(88, 60)
        Me.Btn_ok.TabIndex = 27
        Me.Btn_ok.Text = "OK"
        Me.Btn_ok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_ok.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 531)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 39)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Spell:"
        '
        'lbl_name
        '
        Me.lbl_name.AutoSize = True
        Me.lbl_name.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(18, 7)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(0, 39)
        Me.lbl_name.TabIndex = 35
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = My.Resources.VolumeNormalRed3
        Me.PictureBox2.Location = New System.Drawing.Point(119, 475)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 35)
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(11, 49)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(760, 409)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 28
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(457, 487)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Fast"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 487)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Slow"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(331, 462)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "Rate of Speech"
        '
        'tbarRateOfSpeech
        '
        Me.tbarRateOfSpeech.LargeChange = 1
        Me.tbarRateOfSpeech.Location = New System.Drawing.Point(287, 475)
        Me.tbarRateOfSpeech.Maximum = 1
        Me.tbarRateOfSpeech.Minimum = -10
        Me.tbarRateOfSpeech.Name = "tbarRateOfSpeech"
        Me.tbarRateOfSpeech.Size = New System.Drawing.Size(175, 45)
        Me.tbarRateOfSpeech.TabIndex = 36
        Me.tbarRateOfSpeech.Value = 1
        '
        'FrmTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 594)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.grp_ques)
        Me.Controls.Add(Me.Btn_exit)
        Me.Controls.Add(Me.lbl_counter)
        Me.Controls.Add(Me.Btn_ok)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbarRateOfSpeech)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CallaNor Spelling Test"
        Me.grp_ques.ResumeLayout(False)
        Me.grp_ques.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbarRateOfSpeech, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Private WithEvents grp_ques As System.Windows.Forms.GroupBox
    Private WithEvents txt_answer As System.Windows.Forms.TextBox
    Friend WithEvents Btn_exit As System.Windows.Forms.Button
    Friend WithEvents lbl_counter As System.Windows.Forms.Label
    Friend WithEvents Btn_ok As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbarRateOfSpeech As System.Windows.Forms.TrackBar
End Class
