Imports BusinessLogicLayer

Public Class FrmDeletePassword
    Private dt As DataTable
    Private BAL As TestBal
    Private stvpassword As String
    Private stvhint As String
    Dim obvFormmain As FrmMain
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Ordinal match: case counts and culture is ignored. stvpassword stays Nothing when
        ' loading fails, so no entry is accepted then.
        If stvpassword IsNot Nothing AndAlso String.Equals(txt_password.Text, stvpassword, StringComparison.Ordinal) Then
            CorrPass = True
            Me.Close()
            obvFormmain = New FrmMain()
            obvFormmain.Show()

        Else
            MessageBox.Show("Wrong Password Entered")
            txt_password.Text = ""


        End If
    End Sub

    Private Sub txt_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_cancel.Click
        ' Cancel also returns to the main screen, but leaves CorrPass unset.
        Me.Close()
        obvFormmain = New FrmMain()
        obvFormmain.Show()
    End Sub

    Private Sub lbl_hint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_hint.Click
        lbl_hinttext.Visible = True
        lbl_hinttext.Text = stvhint
    End Sub

    Private Sub FrmDeletePassword_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub FrmDeletePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A load error is shown, leaving stvpassword and stvhint Nothing.
        Try
            dt = New DataTable
            BAL = New TestBal
            dt = BAL.GetTestPassword()
            If dt.Rows.Count >= 1 Then
                ' Only the last row counts when several passwords are stored.
                Dim lastIndex As Integer = dt.Rows.Count - 1
                stvpassword = dt.Rows(lastIndex)("Password").ToString
                stvhint = dt.Rows(lastIndex)("HintPassword").ToString


            Else
                stvpassword = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("The Password could not be Loaded", "Password")
        End Try
    End Sub
End Class
