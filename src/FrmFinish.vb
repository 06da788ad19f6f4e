''' <summary>
''' Shows the end-of-test result read from shared Test_Name values and offers three ways on: an
''' award form, a return to FrmMain, or closing every open form and exiting. A perfect score reveals
''' the award button, its label and picture, while any other score reveals the exit button.
''' </summary>
Public Class FrmFinish
    Public totalQues As Integer = 0
    Public rightAnswer As Integer = 0
    Private objFrmAward As FrmAward
    Private objFrmMain As FrmMain

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Btn_award_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_award.Click
        objFrmAward = New FrmAward

        ' The award form is shown modelessly after this form closes, so this handler returns at
        ' once.
        Me.Close()
        objFrmAward.Show()
    End Sub

    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        Me.Close()
        ' Opens a new FrmMain instance rather than reusing one already open.
        objFrmMain = New FrmMain
        objFrmMain.Show()
    End Sub
    Private Sub btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_exit.Click
        ' Counts down because each closed form leaves OpenForms, shifting later indices; this form
        ' closes last, as under Mono Application.Exit alone leaves the program running from here.
        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms.Item(i) IsNot Me Then
                My.Application.OpenForms.Item(i).Close()
            End If
        Next
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub FrmFinish_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FrmFinish_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any exception here is swallowed, so the form keeps whatever labels and visibility were
        ' set before the failure.
        Try
            rightAnswer = Test_Name.Rightanswer
            totalQues = Test_Name.TotalQues
            lbl_childname.Text = Test_Name.UserName
            lbl_score.Text = "YOU GOT " & rightAnswer.ToString() & " OUT OF " & totalQues.ToString() & " RIGHT!!!"

            ' Equality means a perfect score: 5 of 5 shows the award, 4 of 5 shows exit, and 0 of
            ' 0 also counts as perfect.
            If rightAnswer = totalQues Then
                Btn_award.Visible = True
            Else
                btn_exit.Visible = True
            End If
            If Btn_award.Visible = True Then
                Label1.Visible = True
            End If
            If Btn_award.Visible = False Then
                Label1.Visible = False
            End If
            If Btn_award.Visible = True Then
                PictureBox1.Visible = True
            End If
            If Btn_award.Visible = False Then
                PictureBox1.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
