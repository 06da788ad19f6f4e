<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Btn_pasword = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_exit = New System.Windows.Forms.Button
        Me.Btn_delete = New System.Windows.Forms.Button
        Me.Btn_new = New System.Windows.Forms.Button
        Me.btn_start = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Btn_SelectAll = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Btn_pasword)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Btn_exit)
        Me.GroupBox1.Controls.Add(Me.Btn_delete)
        Me.GroupBox1.Controls.Add(Me.Btn_new)
        Me.GroupBox1.Controls.Add(Me.btn_start)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 124)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 451)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Main Program"
        '
        'Btn_pasword
        '
        Me.Btn_pasword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_pasword.Image = CType(resources.GetObject("Btn_pasword.Image"), System.Drawing.Image)
        Me.Btn_pasword.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_pasword.Location = New System.Drawing.Point(43, 297)
        Me.Btn_pasword.Name = "Btn_pasword"
        Me.Btn_pasword.Size = New System.Drawing.Size(138, 57)
        Me.Btn_pasword.TabIndex = 7
        Me.Btn_pasword.Text = "Password Protect Tests"
        Me.Btn_pasword.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_pasword.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(228, 26)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Choose a test from the list box on the right then" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click on ""Start"" below an" & _
            "d your test will begin."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Btn_exit
        '
        Me.Btn_exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_exit.Image = CType(resources.GetObject("Btn_exit.Image"), System.Drawing.Image)
        Me.Btn_exit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_exit.Location = New System.Drawing.Point(43, 371)
        Me.Btn_exit.Name = "Btn_exit"
        Me.Btn_exit.Size = New System.Drawing.Size(138, 57)
        Me.Btn_exit.TabIndex = 5
        Me.Btn_exit.Text = "Exit"
        Me.Btn_exit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_exit.UseVisualStyleBackColor = True
        '
        'Btn_delete
        '
        Me.Btn_delete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_delete.Image = CType(resources.GetObject("Btn_delete.Image"), System.Drawing.Image)
        Me.Btn_delete.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_delete.Location = New System.Drawing.Point(43, 223)
        Me.Btn_delete.Name = "Btn_delete"
        Me.Btn_delete.Size = New System.Drawing.Size(138, 57)
        Me.Btn_delete.TabIndex = 4
        Me.Btn_delete.Text = "Delete Selected"
        Me.Btn_delete.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_delete.UseVisualStyleBackColor = True
        '
        'Btn_new
        '
        Me.Btn_new.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_new.Image = CType(resources.GetObject("Btn_new.Image"), System.Drawing.Image)
        Me.Btn_new.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_new.Location = New System.Drawing.Point(43, 148)
        Me.Btn_new.Name = "Btn_new"
        Me.Btn_new.Size = New System.Drawing.Size(138, 57)
        Me.Btn_new.TabIndex = 2
        Me.Btn_new.Text = "New/Edit Test"
        Me.Btn_new.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_new.UseVisualStyleBackColor = True
        '
        'btn_start
        '
        Me.btn_start.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_start.Image = CType(resources.GetObject("btn_start.Image"), System.Drawing.Image)
        Me.btn_start.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_start.Location = New System.Drawing.Point(43, 59)
        Me.btn_start.Name = "btn_start"
        Me.btn_start.Size = New System.Drawing.Size(138, 57)
        Me.btn_start.TabIndex = 1
        Me.btn_start.Text = "Start Selected"
        Me.btn_start.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_start.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Btn_SelectAll)
        Me.GroupBox2.Controls.Add(Me.ListBox1)
        Me.GroupBox2.Location = New System.Drawing.Point(270, 124)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 451)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Spelling Tests"
        '
        'Btn_SelectAll
        '
        Me.Btn_SelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn_SelectAll.Image = CType(resources.GetObject("Btn_SelectAll.Image"), System.Drawing.Image)
        Me.Btn_SelectAll.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btn_SelectAll.Location = New System.Drawing.Point(70, 380)
        Me.Btn_SelectAll.Name = "Btn_SelectAll"
        Me.Btn_SelectAll.Size = New System.Drawing.Size(138, 57)
        Me.Btn_SelectAll.TabIndex = 2
        Me.Btn_SelectAll.Text = "Start All"
        Me.Btn_SelectAll.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Btn_SelectAll.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(6, 19)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(253, 355)
        Me.ListBox1.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.bazsmall
        Me.PictureBox2.Location = New System.Drawing.Point(541, 223)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(247, 329)
        Me.PictureBox2.TabIndex = 10
        Me.PictureBox2.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.Location = New System.Drawing.Point(625, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(138, 57)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Website"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.PictureBox1.Image = My.Resources.Resources.banner
        Me.PictureBox1.Location = New System.Drawing.Point(12, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(760, 99)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(12, 581)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(760, 92)
        Me.WebBrowser1.TabIndex = 11
        Me.WebBrowser1.Url = New System.Uri("http://www.spellingtests.example/banners.html", System.UriKind.Absolute)
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 685)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(800, 723)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CallaNor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_pasword As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_exit As System.Windows.Forms.Button
    Friend WithEvents Btn_delete As System.Windows.Forms.Button
    Friend WithEvents Btn_new As System.Windows.Forms.Button
    Friend WithEvents btn_start As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Btn_SelectAll As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser

End Class
