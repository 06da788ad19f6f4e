Imports System.ComponentModel
Public Class FrmPassword
    Dim objFrmmain As FrmMain
    Dim BAL As TestBal
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' A password is needed to save; the hint may be left empty.
    ''' </summary>
    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click
        BAL = New TestBal
        If (txt_password.Text <> "") Then
            ' Only a True result closes this form and opens a new main form; otherwise nothing
            ' visible happens.
            If (BAL.InsertPassword(txt_password.Text, txt_hint.Text) = True) Then
                Me.Close()
                MessageBox.Show("Password has Saved Successfully", "Password")
                objFrmmain = New FrmMain
                objFrmmain.Show()
            End If
        Else
            MessageBox.Show("Please Enter Password Details")
        End If

    End Sub

    Private Sub txt_cancel_Click(sender As Object, e As EventArgs) Handles txt_cancel.Click
        Me.Close()
    End Sub

    Private Sub FrmPassword_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
End Class
