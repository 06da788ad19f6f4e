' Lets a user build a word-and-picture test with a chosen number of questions, step through its
' entries, and save it as a new test or over an existing one. Entries live in testcollection,
' keyed by question number. currentPosition is the question on screen, currentquestion the highest
' new question reached, and totalquesation the question count. Before moving, the navigation
' handlers copy the on-screen word and dialog.FileName into the current entry. A session starts
' with btnOK for a new test, or with btn_Edit, which loads a listed test's rows and sets
' Test_Name.EditSave. Saving gives each pictured entry a fresh image name, calls BAL.Insert or
' BAL.Update, then closes the form and opens a new FrmMain.
Imports System.Data.SqlClient
Imports System.Speech
Imports System.Speech.Synthesis
Imports System.IO

Public Class FrmAdd
    Private objFrmMain As FrmMain
    ''' <summary>
    ''' Set to zero here and not read by any method in this class.
    ''' </summary>
    Dim i As Integer = 0
    ''' <summary>
    ''' Replaced by a new dialog on each browse and on edit; its FileName is the picture path that
    ''' Next and Previous store into the current entry.
    ''' </summary>
    Dim dialog As OpenFileDialog
    ''' <summary>
    ''' Keys are question numbers starting at 1, so each question has at most one entry.
    ''' </summary>
    Public testcollection As New Dictionary(Of Integer, Test_Details)()
    Dim currentquestion As Integer = 0
    Dim currentPosition As Integer = 0
    Dim totalquesation As Integer = 0
    Private objTest_Details As Test_Details
    Private objTest_Master As Test_Master
    Dim BAL As New TestBal()

    Private Sub showtest()
        ' The DataSource is cleared first, because WinForms does not allow Items.Clear while the
        ' list is data-bound.
        ListBox1.DataSource = Nothing
        ListBox1.Items.Clear()
        ListBox1.DisplayMember = ""
        ListBox1.ValueMember = ""


        ListBox1.DataSource = BAL.GetTestMasters.Tables(0)
        ListBox1.DisplayMember = "TestName"
        ListBox1.ValueMember = "TestID"

    End Sub

    ''' <summary>
    ''' Rebuilds the collection from a test's detail rows for edit mode; a repeated QuestionNumber
    ''' makes Dictionary.Add throw.
    ''' </summary>
    Sub LoadEdit(ByVal dt As DataTable)

        testcollection.Clear()
        For Each dr As DataRow In dt.Rows
            objTest_Details = New Test_Details
            objTest_Details.TestID = Convert.ToInt32(dr.Item("TestID"))
            objTest_Details.QuestionNumber = Convert.ToInt32(dr.Item("QuestionNumber"))

            ' A path is only set when the stored image file still exists under the Images folder.
            If File.Exists(Application.StartupPath & "\Images\" & dr.Item("Image").ToString()) Then
                objTest_Details.path = Application.StartupPath & "\Images\" & dr.Item("Image").ToString()
            End If
            objTest_Details.WordName = dr.Item("WordName").ToString
            objTest_Details.ImageName = dr.Item("Image").ToString
            testcollection.Add(objTest_Details.QuestionNumber, objTest_Details)
        Next

    End Sub

    Sub Clearall()

        PictureBox1.Image = Nothing

        txtWords.Text = ""

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

        Using speechSynth As New SpeechSynthesizer()
            ' Speak is synchronous, so the form waits until the word has been read aloud.
            speechSynth.Speak(txtWords.Text)
        End Using

    End Sub 'Speak


    ''' <summary>
    ''' Starts a new test: a count of at least 1 enables the entry panel and moves from position 0
    ''' to question 1; the button is then disabled, so the step runs once.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If NumericUpDown1.Value >= 1 Then
            panel1.Enabled = True
            NumericUpDown1.Enabled = False
            lbltoalquestion.Text = NumericUpDown1.Value.ToString()
            totalquesation = Convert.ToInt32(NumericUpDown1.Value)
            currentPosition += 1
            currentquestion += 1
            lblCurrentquestion.Text = CStr(currentPosition)
            btnOK.Enabled = False
        End If

    End Sub

    Private Sub Btn_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_save.Click

        Try
            If txtTestName.Text <> "" AndAlso NumericUpDown1.Value > 0 Then
                ' Stores the entry on screen before saving; the save goes on even if that call
                ' shows its missing-details message.
                Btn_nextword_Click(sender, e)
                objTest_Master = New Test_Master()
                objTest_Master.TestName = txtTestName.Text
                objTest_Master.TotalQuestion = Convert.ToInt16(NumericUpDown1.Value)

                If testcollection.Count >= 1 Then

                    For Each objTestDetail As Test_Details In testcollection.Values

                        If objTestDetail.path <> "" Then

                            ' Each entry with a picture gets a new unique file name that keeps the
                            ' source extension, e.g. "cat.jpg" becomes "<guid>.jpg". Entries with
                            ' no path have no picture, as the old files are deleted after an edit.
                            objTestDetail.ImageName = Guid.NewGuid.ToString & Path.GetExtension(objTestDetail.path)
                        Else
                            objTestDetail.ImageName = ""
                        End If
                    Next

                End If

                ' Test_Name.EditSave picks Update for a test loaded by btn_Edit and Insert for a
                ' new one.
                If Test_Name.EditSave = True Then
                    ' The test being edited is still the one selected in ListBox1.
                    Dim testid As Integer = Convert.ToInt32(ListBox1.SelectedValue)
                    ' The old detail rows are read before Update so their image files can be
                    ' deleted afterwards, once the update has been stored.
                    Dim ds As DataSet = BAL.GetTestDetails(testid)
                    objTest_Master.TestID = testid
                    If BAL.Update(objTest_Master, testcollection.Values.ToList) < 1 Then Throw New DataException("The test could not be saved")
                    If ds.Tables(0).Rows.Count >= 1 Then

                        For Each dr As DataRow In ds.Tables(0).Rows
                            If File.Exists(Application.StartupPath & "\Images\" & dr.Item("Image").ToString()) Then
                                File.Delete(Application.StartupPath & "\Images\" & dr.Item("Image").ToString())
                            End If
                        Next
                    End If
                Else

                    If BAL.Insert(objTest_Master, testcollection.Values.ToList) < 1 Then Throw New DataException("The test could not be saved")
                End If
                ' Refreshes the list, then closes this form and reopens the main form.
                showtest()
                Cancel()
            Else
                MessageBox.Show("Please Enter Test Name")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Save Test")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Stores the on-screen word and picture path, then moves one question forward unless already
    ''' at the last. Example with 3 questions: new entries 1 and 2 each advance, entry 3 is added
    ''' and the form stays on 3. Going back to 2 and pressing Next takes the update branch and loads
    ''' entry 3.
    ''' </summary>
    Private Sub Btn_nextword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_nextword.Click
        Try
            ' In edit mode a dialog with no file name is given the entry's stored path, so the
            ' existing picture is not lost when it was not re-browsed.
            If Test_Name.EditSave AndAlso dialog.FileName = "" AndAlso testcollection(currentPosition).path <> "" Then
                dialog.FileName = testcollection(currentPosition).path
            End If

            ' Needs a test name, a word and a shown picture; otherwise nothing is stored or moved.
            If txtTestName.Text <> "" AndAlso txtWords.Text <> "" AndAlso PictureBox1.Image IsNot Nothing Then


                If totalquesation >= currentPosition Then

                    ' The add branch only runs on the newest question, when it has no entry yet;
                    ' revisited questions and every question in edit mode, which LoadEdit fills in
                    ' full, take the update branch.
                    If currentquestion = currentPosition And testcollection.ContainsKey(currentquestion) = False Then
                        objTest_Details = New Test_Details()
                        objTest_Details.QuestionNumber = currentquestion
                        objTest_Details.path = dialog.FileName
                        objTest_Details.WordName = txtWords.Text
                        testcollection.Add(currentquestion, objTest_Details)
                        ' At the last question the counters stay put, so a later Next at that
                        ' position updates the same entry.
                        If totalquesation <> currentquestion Then
                            currentquestion += 1
                            currentPosition += 1
                            lblCurrentquestion.Text = currentPosition.ToString()
                            Clearall()
                        End If

                    Else
                        testcollection.Item(currentPosition).path = dialog.FileName
                        testcollection.Item(currentPosition).WordName = txtWords.Text

                        If totalquesation > currentPosition Then

                            currentPosition += 1
                            ' A position beyond the entries already stored shows an empty form
                            ' ready for new input.
                            If testcollection.ContainsKey(currentPosition) Then
                                lblCurrentquestion.Text = ""
                                Clearall()
                                objTest_Details = testcollection.Item(currentPosition)
                                lblCurrentquestion.Text = objTest_Details.QuestionNumber.ToString()
                                ' A question whose picture was deleted or is missing has no path.
                                If objTest_Details.path <> "" Then
                                    PictureBox1.Load(objTest_Details.path.Replace("\"c, Path.DirectorySeparatorChar))
                                End If
                                dialog.FileName = objTest_Details.path
                                txtWords.Text = objTest_Details.WordName
                            Else
                                Clearall()
                                dialog.FileName = ""
                                lblCurrentquestion.Text = CStr(currentPosition)
                            End If

                        End If
                    End If


                Else

                End If
            Else
                MessageBox.Show("Please Enter Test Details")
            End If
        Catch
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Only the word is cleared; the picture and the entry remain.
    ''' </summary>
    Private Sub Btn_deleteWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_deleteWord.Click
        If MessageBox.Show("Do you want to Delete This Word?", "My Application", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If testcollection.ContainsKey(currentPosition) Then
                testcollection(currentPosition).WordName = ""

            End If
            txtWords.Text = String.Empty

        End If
    End Sub

    ''' <summary>
    ''' Goes back one question, never below 1.
    ''' </summary>
    Private Sub Btn_previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_previous.Click

        If currentPosition > 1 Then

            ' Only an entry already in the collection is updated, so input on a new question not
            ' yet stored by Next is not kept when moving back.
            If testcollection.ContainsKey(currentPosition) Then

                testcollection.Item(currentPosition).path = dialog.FileName
                testcollection.Item(currentPosition).WordName = txtWords.Text

            End If

            currentPosition -= 1

            If testcollection.ContainsKey(currentPosition) Then

                objTest_Details = testcollection.Item(currentPosition)
                PictureBox1.Image = Nothing
                If objTest_Details.path <> "" Then
                    PictureBox1.Load(objTest_Details.path.Replace("\"c, Path.DirectorySeparatorChar))
                End If
                dialog.FileName = objTest_Details.path
                txtWords.Text = objTest_Details.WordName
                lblCurrentquestion.Text = currentPosition.ToString()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Clears the picture both on screen and in the current entry; in edit mode the old file is
    ''' only removed from disk when the test is saved.
    ''' </summary>
    Private Sub Btn_DeletePic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_DeletePic.Click
        If MessageBox.Show("Do you want to Delete This Image?", "My Application", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            PictureBox1.Image = Nothing
            If testcollection.ContainsKey(currentPosition) Then

                testcollection(currentPosition).path = ""
            End If
            ' dialog is Nothing until a browse or edit has created it.
            If dialog IsNot Nothing Then
                dialog.FileName = ""
            End If
        End If

    End Sub

    Private Sub Btn_Brows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Brows.Click

        dialog = New OpenFileDialog()
        dialog.Filter = "All files (*.*)|*.*|JPEG files (*.jpeg)|*.jpeg|BMP files (*.bmp)|*.bmp"

        If dialog.ShowDialog() = DialogResult.OK Then

            PictureBox1.SizeMode = PictureBoxSizeMode.Zoom

            ' A copy is shown, so that the file is not held open.
            Using file = New Bitmap(dialog.FileName)
                PictureBox1.Image = New Bitmap(file)
            End Using

        End If
    End Sub

    ''' <summary>
    ''' Loads the selected test for editing; a test with no detail rows leaves the form unchanged.
    ''' </summary>
    Private Sub btn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Edit.Click
        Try
            Dim testid As Integer = Convert.ToInt32(ListBox1.SelectedValue)
            Dim ds As DataSet = BAL.GetTestDetails(testid)
            dialog = New OpenFileDialog()

            If ds.Tables(0).Rows.Count >= 1 Then
                Test_Name.EditSave = True
                panel1.Enabled = True
                NumericUpDown1.Enabled = False

                ' The question count is fixed to the number of stored rows, and the first row is
                ' shown at position 1.
                NumericUpDown1.Value = ds.Tables(0).Rows.Count
                lbltoalquestion.Text = NumericUpDown1.Value.ToString()
                txtWords.Text = ds.Tables(0).Rows(0).Item("WordName").ToString()
                txtTestName.Text = ListBox1.Text
                If File.Exists(Application.StartupPath & "\Images\" & ds.Tables(0).Rows(0).Item("Image").ToString()) Then
                    PictureBox1.Load((Application.StartupPath & "\Images\" & ds.Tables(0).Rows(0).Item("Image").ToString()).Replace("\"c, Path.DirectorySeparatorChar))
                    ' Setting FileName here makes the first question keep its picture path when
                    ' Next or Previous stores it.
                    dialog.FileName = Application.StartupPath & "\Images\" & ds.Tables(0).Rows(0).Item("Image").ToString()
                End If
                totalquesation = Convert.ToInt32(NumericUpDown1.Value)
                currentPosition = 1
                currentquestion = 1
                lblCurrentquestion.Text = currentPosition.ToString()
                ' Called after the counters are set, so every question number already has an
                ' entry.
                LoadEdit(ds.Tables(0))
            End If
        Catch
            Throw
        Finally

        End Try
    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

    End Sub

    ''' <summary>
    ''' Closes this form and shows a new main form instead of returning to a previous instance.
    ''' </summary>
    Public Sub Cancel()

        objFrmMain = New FrmMain()

        Me.Close()

        objFrmMain.Show()

    End Sub

    Private Sub FrmAdd_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        showtest()
        ' Each opening of the form starts in new-test mode until btn_Edit switches it.
        Test_Name.EditSave = False
    End Sub

    Private Sub Label8_Click(sender As System.Object, e As System.EventArgs) Handles Label8.Click

    End Sub

    ''' <summary>
    ''' Leaves without saving after confirmation; entries in testcollection are discarded with the
    ''' form.
    ''' </summary>
    Private Sub Btn_cencel_Click(sender As System.Object, e As System.EventArgs) Handles Btn_cencel.Click
        If MessageBox.Show("Do you want to Cancel?", "My Application", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Cancel()
        End If
    End Sub
End Class
