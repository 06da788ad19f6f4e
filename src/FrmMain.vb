''' <summary>
''' Lists the tests from TestBal and opens the other forms for the selected test. showtest binds the
''' list to the first table of GetTestMasters, so TestID is the selected value and TestName is the
''' text shown. It runs on load and after each delete attempt. Start and Select All pass the choice
''' through Test_Name's shared TestId and Alltest, then hide this form and open FrmEnterName
''' modally. Delete asks for a password through FrmDeletePassword when a test password row exists,
''' and that form reports success in Test_Name.CorrPass.
''' </summary>
Public Class FrmMain
    Private objFrmTest As FrmTest
    Private objFrmEnterName As FrmEnterName
    Private objFrmAdd As FrmAdd
    Private objFrmPassword As FrmPassword
    Private objFrmDeletePassword As FrmDeletePassword
    Dim DAL As TestDal
    Dim BAL As New TestBal
    Dim ds As DataSet
    Dim dt As DataTable
    Private Sub showtest()
        ' The binding is removed first, because Items cannot be cleared while a data source is
        ' set.
        ListBox1.DataSource = Nothing
        ListBox1.Items.Clear()
        ListBox1.DataSource = BAL.GetTestMasters.Tables(0)
        ListBox1.DisplayMember = "TestName"
        ListBox1.ValueMember = "TestID"
        ListBox1.Refresh()

    End Sub

    ''' <summary>
    ''' Deletes each detail row's image file from the Images folder under the startup path, then
    ''' deletes the test itself through BAL.
    ''' </summary>
    Private Sub DeleteTest()
        Dim testid As Integer
        Dim dr As DataRow
        Try
            ' Any exception here or below is shown, and the test row then stays.
            testid = Convert.ToInt32(ListBox1.SelectedValue)
            ds = BAL.GetTestDetails(testid)
            If ds.Tables(0).Rows.Count >= 1 Then
                For Each dr In ds.Tables(0).Rows
                    ' A missing image file is skipped, so a detail row whose image is already gone
                    ' does not stop the delete.
                    If System.IO.File.Exists(Application.StartupPath + "\Images\" + dr("Image").ToString) Then
                        System.IO.File.Delete(Application.StartupPath + "\Images\" + dr("Image").ToString)
                    End If
                Next
            End If
            BAL.DeleteTest(testid)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Delete Test")
        End Try
    End Sub

    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

    Private Sub FrmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        showtest()

    End Sub

    Private Sub btn_start_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_start.Click
        ' An empty list does nothing and shows no message.
        If ListBox1.Items.Count >= 1 Then
            If ListBox1.SelectedValue.ToString <> "" Then
                Test_Name.TestId = Convert.ToInt32(ListBox1.SelectedValue)
                Test_Name.Alltest = False
                ' The form is hidden, not closed, and this handler does not show it again after
                ' the dialog returns.
                Me.Hide()
                objFrmEnterName = New FrmEnterName
                objFrmEnterName.ShowDialog()
                objFrmEnterName.BringToFront()
                objFrmEnterName.Dispose()
            Else
                MessageBox.Show("Please Select Test From List")
            End If
        End If

    End Sub

    Private Sub Btn_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_exit.Click
        ' The loop runs backward because closing a form removes it from OpenForms and shifts the
        ' indexes after it. This form is skipped so that it closes last.
        For i As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
            If My.Application.OpenForms.Item(i) IsNot Me Then
                My.Application.OpenForms.Item(i).Close()
            End If
        Next
        Me.Close()
        Application.Exit()

    End Sub

    Private Sub Btn_pasword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_pasword.Click

        Me.SendToBack()
        objFrmPassword = New FrmPassword
        objFrmPassword.ShowDialog()
        objFrmPassword.BringToFront()
        objFrmPassword.Dispose()

    End Sub

    Private Sub Btn_delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_delete.Click

        Me.SendToBack()

        If ListBox1.Items.Count >= 1 Then
            If ListBox1.SelectedValue.ToString <> "" Then
                If MessageBox.Show("Would You like to Delete " + ListBox1.Text, "Delete Test", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Test_Name.TestId = Convert.ToInt32(ListBox1.SelectedValue)
                    ' CorrPass is reset before the dialog opens, so a True left from an earlier
                    ' check cannot let this delete through.
                    Test_Name.CorrPass = False
                    BAL = New TestBal
                    dt = BAL.GetTestPassword()

                    ' Any row in the password table means a password is set. With no rows, the
                    ' test is deleted without asking.
                    If dt.Rows.Count >= 1 Then
                        objFrmDeletePassword = New FrmDeletePassword
                        objFrmDeletePassword.BringToFront()
                        objFrmDeletePassword.ShowDialog()
                        If Test_Name.CorrPass = True Then
                            DeleteTest()
                        End If
                    Else

                        DeleteTest()

                    End If
                    ' The list is rebuilt whether or not the delete happened, including after a
                    ' wrong password.
                    showtest()
                End If
            End If
        End If

    End Sub

    Private Sub Btn_new_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_new.Click

        Me.Hide()
        objFrmAdd = New FrmAdd
        objFrmAdd.ShowDialog()
        objFrmAdd.BringToFront()
        objFrmAdd.Dispose()

    End Sub

    Private Sub Btn_SelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_SelectAll.Click
        If ListBox1.Items.Count >= 1 Then
            ' TestId is left unchanged here. Alltest alone marks that every test is chosen.
            Test_Name.Alltest = True
            Me.Hide()
            objFrmEnterName = New FrmEnterName
            objFrmEnterName.ShowDialog()
            objFrmEnterName.Dispose()

        Else
            MessageBox.Show("Please Add Test First")
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim u As String = "http://www.spellingtests.example"
        ' On Unix platforms the address is passed as an argument to xdg-open. Elsewhere the shell
        ' opens it directly.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            ' Mono's Process.Start(url) finds xdg-open but never runs it, so the address is handed to it.
            System.Diagnostics.Process.Start("xdg-open", u)
        Else
            System.Diagnostics.Process.Start(u)
        End If

    End Sub
End Class
