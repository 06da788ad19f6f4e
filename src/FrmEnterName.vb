' Collects a name before the test: a nonblank entry goes into the shared Test_Name.UserName, then
' this form closes and FrmTest opens modally.
Imports System
Imports System.Data.SqlClient

Public Class FrmEnterName
    Private objFrmTest As FrmTest
    Private BAL As New TestBal
    Public Sub New()

        InitializeComponent()

    End Sub

    Private Sub btn_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ok.Click
        ' Trim is used only for the check, so the stored name keeps any surrounding spaces; for
        ' example "  Ann " is saved exactly as typed.
        If txt_Name.Text.Trim <> "" Then
            Test_Name.UserName = txt_Name.Text
            Me.Close()
            objFrmTest = New FrmTest
            objFrmTest.ShowDialog()
        Else
            MessageBox.Show("Please Enter Your Name")

        End If
    End Sub

    Private Sub FrmEnterName_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

End Class
