' Runs a typed quiz over rows from TestBal: load picks the rows, Loadrecord shows the picture for
' the row at counter, and the OK button scores the typed word against that row's WordName and then
' advances. The counter, totalQues, rightAnswer and answer fields carry the quiz state between
' these handlers. The load handler must set totalQues before Loadrecord runs. When the last row is
' answered, the score goes into Test_Name and FrmFinish opens.
Imports System.Speech.Synthesis

Public Class FrmTest
    Dim BAL As New TestBal
    Dim TestID As Integer
    Dim dtQuesation As DataTable
    Public counter As Integer = 0
    Public totalQues As Integer = 0
    Public rightAnswer As Integer = 0
    Public answer As String = ""
    Dim objFrmAnswer As New FrmAnswer
    Dim objFrmMain As New FrmMain
    Private Sub Btn_ok_Click(sender As Object, e As EventArgs) Handles Btn_ok.Click
        ' Both sides are upper-cased, so "cat" matches "CAT". TestAnswer is set before the answer
        ' dialog opens.
        If answer.ToUpper() = txt_answer.Text.ToUpper() Then
            rightAnswer = rightAnswer + 1
            Test_Name.TestAnswer = True
        Else
            Test_Name.TestAnswer = False
        End If
        objFrmAnswer.ShowDialog()
        ' With 3 rows, the third answer makes counter 3, Loadrecord then loads nothing, and the
        ' finish branch runs.
        counter = counter + 1
        Loadrecord()
        If totalQues = counter Then
            Test_Name.Rightanswer = rightAnswer
            Test_Name.TotalQues = totalQues
            Me.Close()
            Dim objFrmFinish As New FrmFinish
            objFrmFinish.ShowDialog()
        End If
    End Sub

    Private Sub Btn_exit_Click(sender As Object, e As EventArgs) Handles Btn_exit.Click
        Dim i As Integer = 0
        ' This walks backwards because closing a form removes it from OpenForms and shifts the
        ' later indexes.
        For i = My.Application.OpenForms.Count - 1 To 0 Step -1
            If Not My.Application.OpenForms(i) Is Me Then
                My.Application.OpenForms(i).Close()
            End If
        Next
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Using reader = New SpeechSynthesizer
            ' SpeechSynthesizer accepts a Rate from -10 to 10, so the track bar's range must stay
            ' inside that.
            reader.Rate = tbarRateOfSpeech.Value
            reader.Speak(answer)
        End Using
    End Sub
    Private Sub FrmTest_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FrmTest_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            txt_answer.Focus()
            lbl_name.Text = "Welcome :" & Test_Name.UserName
            dtQuesation = New DataTable
            ' Alltest wins over TestId and asks for id 0. If neither is set, the table stays empty
            ' and the no-question branch runs.
            If Test_Name.Alltest = True Then
                dtQuesation = BAL.GetTestQuesations(0)
            ElseIf Test_Name.TestId >= 1 Then
                TestID = Test_Name.TestId
                dtQuesation = BAL.GetTestQuesations(TestID)
            End If

            If (dtQuesation.Rows.Count > 0) Then
                totalQues = dtQuesation.Rows.Count
                Loadrecord()
            Else
                MessageBox.Show("No Question Defined For me to Test")
                Me.Close()
                objFrmMain = New FrmMain
                objFrmMain.Show()
            End If
        Catch ex As Exception
            MessageBox.Show("The Questions could not be Loaded", "Test")
            Me.Close()
            objFrmMain = New FrmMain
            objFrmMain.Show()
        End Try
    End Sub
    Public Sub Loadrecord()
        Try
            If totalQues > counter Then
                answer = dtQuesation.Rows(counter).Item("WordName").ToString()
                lbl_counter.Text = (counter + 1).ToString & "  of  " & totalQues.ToString()
                ' A question without a readable picture shows none, not the one before it.
                PictureBox1.Image = Nothing
                If IO.File.Exists(Application.StartupPath & "\Images\" & dtQuesation.Rows(counter).Item("Image").ToString()) Then
                    PictureBox1.Load((Application.StartupPath & "\Images\" & dtQuesation.Rows(counter).Item("Image").ToString()).Replace("\"c, IO.Path.DirectorySeparatorChar))
                End If
            End If
        Catch ex As Exception
        Finally
            ' This runs on every call, even past the last row or after a failed image load.
            txt_answer.Text = ""
            txt_answer.Focus()
        End Try

    End Sub

End Class
