<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdd))
        Me.panel1 = New System.Windows.Forms.Panel()
        Me.txtTestName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Btn_Brows = New System.Windows.Forms.Button()
        Me.lbltoalquestion = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.label9 = New System.Windows.Forms.Label()
        Me.lblCurrentquestion = New System.Windows.Forms.Label()
        Me.Btn_DeletePic = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWords = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Btn_deleteWord = New System.Windows.Forms.Button()
        Me.Btn_nextword = New System.Windows.Forms.Button()
        Me.Btn_previous = New System.Windows.Forms.Button()
        Me.Btn_save = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.label10 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.grpadd = New System.Windows.Forms.GroupBox()
        Me.btn_Edit = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Btn_cencel = New System.Windows.Forms.Button()
        Me.panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpadd.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panel1
        '
        Me.panel1.Controls.Add(Me.txtTestName)
        Me.panel1.Controls.Add(Me.Label2)
        Me.panel1.Controls.Add(Me.PictureBox2)
        Me.panel1.Controls.Add(Me.Label7)
        Me.panel1.Controls.Add(Me.Btn_Brows)
        Me.panel1.Controls.Add(Me.lbltoalquestion)
        Me.panel1.Controls.Add(Me.PictureBox1)
        Me.panel1.Controls.Add(Me.label9)
        Me.panel1.Controls.Add(Me.lblCurrentquestion)
        Me.panel1.Controls.Add(Me.Btn_DeletePic)
        Me.panel1.Controls.Add(Me.Label3)
        Me.panel1.Controls.Add(Me.Label5)
        Me.panel1.Controls.Add(Me.txtWords)
        Me.panel1.Controls.Add(Me.Label6)
        Me.panel1.Controls.Add(Me.Btn_deleteWord)
        Me.panel1.Controls.Add(Me.Btn_nextword)
        Me.panel1.Controls.Add(Me.Btn_previous)
        Me.panel1.Controls.Add(Me.Btn_save)
        Me.panel1.Controls.Add(Me.Label4)
        Me.panel1.Enabled = False
        Me.panel1.Location = New System.Drawing.Point(8, 92)
        Me.panel1.Name = "panel1"
        Me.panel1.Size = New System.Drawing.Size(537, 496)
        Me.panel1.TabIndex = 65
        '
        'txtTestName
        '
        Me.txtTestName.Location = New System.Drawing.Point(139, 46)
        Me.txtTestName.Name = "txtTestName"
        Me.txtTestName.Size = New System.Drawing.Size(378, 20)
        Me.txtTestName.TabIndex = 35
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 13)
        Me.Label2.TabIndex = 45
        Me.Label2.Text = "Enter A Name"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.VolumeNormalRed3
        Me.PictureBox2.Location = New System.Drawing.Point(476, 327)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(38, 35)
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Impact", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(421, 329)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 29)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Test:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Btn_Brows
        '
        Me.Btn_Brows.Image = CType(resources.GetObject("Btn_Brows.Image"), System.Drawing.Image)
        Me.Btn_Brows.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_Brows.Location = New System.Drawing.Point(407, 82)
        Me.Btn_Brows.Name = "Btn_Brows"
        Me.Btn_Brows.Size = New System.Drawing.Size(76, 23)
        Me.Btn_Brows.TabIndex = 37
        Me.Btn_Brows.Text = "Browse"
        Me.Btn_Brows.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_Brows.UseVisualStyleBackColor = True
        '
        'lbltoalquestion
        '
        Me.lbltoalquestion.AutoSize = True
        Me.lbltoalquestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltoalquestion.Location = New System.Drawing.Point(465, 15)
        Me.lbltoalquestion.Name = "lbltoalquestion"
        Me.lbltoalquestion.Size = New System.Drawing.Size(0, 18)
        Me.lbltoalquestion.TabIndex = 56
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PictureBox1.Location = New System.Drawing.Point(139, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(262, 216)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'label9
        '
        Me.label9.AutoSize = True
        Me.label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label9.Location = New System.Drawing.Point(442, 15)
        Me.label9.Name = "label9"
        Me.label9.Size = New System.Drawing.Size(21, 16)
        Me.label9.TabIndex = 55
        Me.label9.Text = "Of"
        '
        'lblCurrentquestion
        '
        Me.lblCurrentquestion.AutoSize = True
        Me.lblCurrentquestion.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentquestion.Location = New System.Drawing.Point(429, 15)
        Me.lblCurrentquestion.Name = "lblCurrentquestion"
        Me.lblCurrentquestion.Size = New System.Drawing.Size(0, 18)
        Me.lblCurrentquestion.TabIndex = 54
        '
        'Btn_DeletePic
        '
        Me.Btn_DeletePic.Image = CType(resources.GetObject("Btn_DeletePic.Image"), System.Drawing.Image)
        Me.Btn_DeletePic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_DeletePic.Location = New System.Drawing.Point(407, 111)
        Me.Btn_DeletePic.Name = "Btn_DeletePic"
        Me.Btn_DeletePic.Size = New System.Drawing.Size(76, 23)
        Me.Btn_DeletePic.TabIndex = 38
        Me.Btn_DeletePic.Text = "Delete"
        Me.Btn_DeletePic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_DeletePic.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 186)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 39)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Choose A Picture " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To Go With" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The Word."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 327)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(372, 39)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = resources.GetString("Label5.Text")
        '
        'txtWords
        '
        Me.txtWords.Location = New System.Drawing.Point(139, 304)
        Me.txtWords.Name = "txtWords"
        Me.txtWords.Size = New System.Drawing.Size(378, 20)
        Me.txtWords.TabIndex = 36
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(219, 468)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 26)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Save this test to your pc" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "only click when finished"
        '
        'Btn_deleteWord
        '
        Me.Btn_deleteWord.Image = CType(resources.GetObject("Btn_deleteWord.Image"), System.Drawing.Image)
        Me.Btn_deleteWord.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_deleteWord.Location = New System.Drawing.Point(229, 378)
        Me.Btn_deleteWord.Name = "Btn_deleteWord"
        Me.Btn_deleteWord.Size = New System.Drawing.Size(100, 29)
        Me.Btn_deleteWord.TabIndex = 50
        Me.Btn_deleteWord.Text = "Delete Word"
        Me.Btn_deleteWord.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_deleteWord.UseVisualStyleBackColor = True
        '
        'Btn_nextword
        '
        Me.Btn_nextword.Image = CType(resources.GetObject("Btn_nextword.Image"), System.Drawing.Image)
        Me.Btn_nextword.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_nextword.Location = New System.Drawing.Point(335, 378)
        Me.Btn_nextword.Name = "Btn_nextword"
        Me.Btn_nextword.Size = New System.Drawing.Size(99, 29)
        Me.Btn_nextword.TabIndex = 40
        Me.Btn_nextword.Text = "Next Word"
        Me.Btn_nextword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_nextword.UseVisualStyleBackColor = True
        '
        'Btn_previous
        '
        Me.Btn_previous.Image = CType(resources.GetObject("Btn_previous.Image"), System.Drawing.Image)
        Me.Btn_previous.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Btn_previous.Location = New System.Drawing.Point(104, 378)
        Me.Btn_previous.Name = "Btn_previous"
        Me.Btn_previous.Size = New System.Drawing.Size(119, 29)
        Me.Btn_previous.TabIndex = 41
        Me.Btn_previous.Text = "Previous Word"
        Me.Btn_previous.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_previous.UseVisualStyleBackColor = True
        '
        'Btn_save
        '
        Me.Btn_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_save.Image = CType(resources.GetObject("Btn_save.Image"), System.Drawing.Image)
        Me.Btn_save.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_save.Location = New System.Drawing.Point(218, 413)
        Me.Btn_save.Name = "Btn_save"
        Me.Btn_save.Size = New System.Drawing.Size(122, 52)
        Me.Btn_save.TabIndex = 42
        Me.Btn_save.Text = "Save"
        Me.Btn_save.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_save.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 307)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Choose The Word To Spell"
        '
        'label10
        '
        Me.label10.AutoSize = True
        Me.label10.Location = New System.Drawing.Point(164, 63)
        Me.label10.Name = "label10"
        Me.label10.Size = New System.Drawing.Size(358, 26)
        Me.label10.TabIndex = 64
        Me.label10.Text = "Click Ok after select number of quetions from list " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "once you click ok you " & _
            "cannot modify number of questions for the test ........"
        '
        'btnOK
        '
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.Location = New System.Drawing.Point(304, 34)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 23)
        Me.btnOK.TabIndex = 63
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'grpadd
        '
        Me.grpadd.Controls.Add(Me.btn_Edit)
        Me.grpadd.Controls.Add(Me.ListBox1)
        Me.grpadd.Location = New System.Drawing.Point(551, 6)
        Me.grpadd.Name = "grpadd"
        Me.grpadd.Size = New System.Drawing.Size(226, 487)
        Me.grpadd.TabIndex = 62
        Me.grpadd.TabStop = False
        Me.grpadd.Text = "Spelling Tests"
        '
        'btn_Edit
        '
        Me.btn_Edit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Edit.Image = CType(resources.GetObject("btn_Edit.Image"), System.Drawing.Image)
        Me.btn_Edit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Edit.Location = New System.Drawing.Point(62, 417)
        Me.btn_Edit.Name = "btn_Edit"
        Me.btn_Edit.Size = New System.Drawing.Size(115, 43)
        Me.btn_Edit.TabIndex = 2
        Me.btn_Edit.Text = "Edit Selected"
        Me.btn_Edit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Edit.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 17)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(214, 394)
        Me.ListBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(131, 13)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Number of questions/tests"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(167, 37)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(120, 20)
        Me.NumericUpDown1.TabIndex = 60
        Me.NumericUpDown1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(591, 556)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(157, 13)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Cancel and return to main menu"
        '
        'Btn_cencel
        '
        Me.Btn_cencel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_cencel.Image = CType(resources.GetObject("Btn_cencel.Image"), System.Drawing.Image)
        Me.Btn_cencel.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_cencel.Location = New System.Drawing.Point(613, 501)
        Me.Btn_cencel.Name = "Btn_cencel"
        Me.Btn_cencel.Size = New System.Drawing.Size(115, 50)
        Me.Btn_cencel.TabIndex = 66
        Me.Btn_cencel.Text = "Cancel"
        Me.Btn_cencel.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_cencel.UseVisualStyleBackColor = True
        '
        'FrmAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 594)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Btn_cencel)
        Me.Controls.Add(Me.panel1)
        Me.Controls.Add(Me.label10)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpadd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add New Test"
        Me.panel1.ResumeLayout(False)
        Me.panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpadd.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Btn_Brows As System.Windows.Forms.Button
    Private WithEvents lbltoalquestion As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents label9 As System.Windows.Forms.Label
    Private WithEvents lblCurrentquestion As System.Windows.Forms.Label
    Friend WithEvents Btn_DeletePic As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWords As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_deleteWord As System.Windows.Forms.Button
    Friend WithEvents Btn_nextword As System.Windows.Forms.Button
    Friend WithEvents Btn_previous As System.Windows.Forms.Button
    Friend WithEvents Btn_save As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents grpadd As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Edit As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Public WithEvents txtTestName As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Btn_cencel As System.Windows.Forms.Button
End Class
