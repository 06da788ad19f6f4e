' Asks for a password, loading the stored password and hint through TestBal when the form loads. A
' match sets CorrPass and opens a new FrmMain. A mismatch shows a message and clears the box.
' Cancel opens a new FrmMain without touching CorrPass, and clicking the hint label reveals the
' stored hint.
Imports BusinessLogicLayer

Public Class FrmDeletePassword
    Private dt As DataTable
    Private BAL As TestBal
    Private strpassword As String
    Private strhint As String
    Dim objFormmain As FrmMain
    Public Sub New()
        InitializeComponent()

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Ordinal match: case counts and culture is ignored. strpassword stays Nothing when
        ' loading fails, so no entry is accepted then.
        If strpassword IsNot Nothing AndAlso String.Equals(txt_password.Text, strpassword, StringComparison.Ordinal) Then
            ' CorrPass is only ever set to True here, never reset.
            CorrPass = True
            Me.Close()
            objFormmain = New FrmMain()
            objFormmain.Show()

        Else
            MessageBox.Show("Wrong Password Entered")
            txt_password.Text = ""


        End If
    End Sub

    Private Sub txt_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_cancel.Click
        Me.Close()
        objFormmain = New FrmMain()
        objFormmain.Show()
    End Sub

    Private Sub lbl_hint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbl_hint.Click
        lbl_hinttext.Visible = True
        ' strhint stays Nothing when loading failed or returned no rows, so the label then shows
        ' empty text.
        lbl_hinttext.Text = strhint
    End Sub

    Private Sub FrmDeletePassword_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Disposing as the form closes releases it and its controls, so this instance cannot be
        ' shown again.
        Me.Dispose()
    End Sub

    Private Sub FrmDeletePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A load error is shown, leaving strpassword and strhint Nothing.
        Try
            BAL = New TestBal
            dt = BAL.GetTestPassword()
            If dt.Rows.Count >= 1 Then
                ' When several rows come back, the last one is used; for example, 3 rows gives
                ' index 2.
                Dim lastIndex As Integer = dt.Rows.Count - 1
                strpassword = dt.Rows(lastIndex)("Password").ToString
                strhint = dt.Rows(lastIndex)("HintPassword").ToString


            Else
                ' With no stored row, an empty password box matches.
                strpassword = String.Empty
            End If

        Catch ex As Exception
            MessageBox.Show("The Password could not be Loaded", "Password")
        End Try
    End Sub
End Class
