Imports System.Reflection

''' <summary>
''' The screens as the program opens them, on the display that xvfb-run gives.
''' </summary>
Public Class ScreenTests
    Inherits FreshDatabase

    ''' <summary>
    ''' Searches nested controls too; Single throws if no control, or more than one, has the name,
    ''' so a renamed control fails the test at once.
    ''' </summary>
    Private Shared Function Find(ByVal form As Form, ByVal name As String) As Control
        Return form.Controls.Find(name, True).Single()
    End Function

    Private Shared Sub Click(ByVal form As Form, ByVal name As String)
        CType(Find(form, name), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' Runs the action, answering each message box it shows with its first button (OK or Yes),
    ''' and returns their texts.
    ''' </summary>
    Private Shared Function MessagesWhile(ByVal action As Action) As List(Of String)
        Dim messages As New List(Of String)()
        ' A Windows Forms timer ticks on this thread, so its handler still runs while a modal box
        ' shown by the action holds the thread in that box's loop; otherwise the action would
        ' never return.
        Using answer As New Timer() With {.Interval = 50}
            AddHandler answer.Tick, Sub()
                                        ' The open boxes are copied with ToList first, because
                                        ' clicking a button closes its box and changes
                                        ' Application.OpenForms during the loop.
                                        For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(form) form.GetType().Name = "MessageBoxForm").ToList()
                                            messages.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box).ToString())
                                            box.Controls.OfType(Of Button)().First().PerformClick()
                                        Next
                                    End Sub
            ' Started before the action so that a box shown at once is answered; the Using block
            ' stops the timer when the action returns.
            answer.Start()
            action()
        End Using
        Return messages
    End Function

    ''' <summary>
    ''' Saves a red 40 by 30 picture in the temporary folder and returns its path.
    ''' </summary>
    Private Shared Function SaveRedPicture() As String
        ' A new GUID names the file, so no two runs share it.
        Dim picture As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".png")
        Using bitmap As New Bitmap(40, 30)
            Graphics.FromImage(bitmap).Clear(Color.Red)
            bitmap.Save(picture)
        End Using
        Return picture
    End Function

    ''' <summary>
    ''' Stands for the add screen's Browse: the picture shown, and the dialog it leaves behind.
    ''' </summary>
    Private Shared Sub Browse(ByVal add As callaNor.FrmAdd, ByVal fileName As String)
        ' Any image in the box marks a picture as shown, and the private dialog field gets a
        ' dialog holding the given FileName; an empty one is what a cancelled dialog leaves.
        CType(Find(add, "PictureBox1"), PictureBox).Image = New Bitmap(4, 4)
        GetType(callaNor.FrmAdd).GetField("dialog", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(add, New OpenFileDialog() With {.FileName = fileName})
    End Sub

    ''' <summary>
    ''' Opens the add screen for a new test of the given length, with the first word typed.
    ''' </summary>
    Private Shared Function AddScreenOnItsFirstWord(ByVal questions As Integer) As callaNor.FrmAdd
        Dim add As New callaNor.FrmAdd()
        add.Show()
        Find(add, "txtTestName").Text = "Animals"
        CType(Find(add, "NumericUpDown1"), NumericUpDown).Value = questions
        Click(add, "btnOK")
        Find(add, "txtWords").Text = "cat"
        Return add
    End Function

    <Fact>
    Public Sub PasswordScreenSavesAPasswordButNotAHintAlone()
        Dim protect As New callaNor.FrmPassword()
        protect.Show()
        Find(protect, "txt_hint").Text = "my dog"

        ' With only the hint typed the screen refuses and the table stays empty; once a password
        ' is typed too, the same click saves it.
        Assert.Equal({"Please Enter Password Details"}, MessagesWhile(Sub() Click(protect, "btn_ok")))
        Assert.Empty(BAL.GetTestPassword().Rows)

        Find(protect, "txt_password").Text = "secret"
        Assert.Equal({"Password has Saved Successfully"}, MessagesWhile(Sub() Click(protect, "btn_ok")))
        Assert.Equal("secret", BAL.GetTestPassword().Rows(0)("Password"))
    End Sub

    <Fact>
    Public Sub AddScreenSaysWhenTheTestIsNotSaved()
        Dim add As callaNor.FrmAdd = AddScreenOnItsFirstWord(1)
        Browse(add, "")
        ' The database is lost only after the screen is set up, so just the save finds none; the
        ' screen must say so and stay open.
        LoseDatabase()

        Assert.Equal({"The test could not be saved"}, MessagesWhile(Sub() Click(add, "Btn_save")))
        Assert.True(add.Visible)
    End Sub

    <Fact>
    Public Sub AddScreenStepsBackAndForthOverAQuestionWithNoPicture()
        Dim picture As String = SaveRedPicture()
        Dim add As callaNor.FrmAdd = AddScreenOnItsFirstWord(3)
        Browse(add, picture)
        ' Question 1 gets cat with the red picture; question 2 gets dog with a cancelled Browse,
        ' then the screen moves on to question 3.
        Click(add, "Btn_nextword")
        Find(add, "txtWords").Text = "dog"
        ' A Browse that is cancelled keeps the picture on screen but leaves no file name.
        Browse(add, "")
        Click(add, "Btn_nextword")
        Try
            ' From question 3, two steps back reach question 1 and one forward reaches question 2,
            ' which must show dog and no picture, as its Browse left no file name.
            For Each button As String In {"Btn_previous", "Btn_previous", "Btn_nextword"}
                Click(add, button)
            Next
        Finally
            File.Delete(picture)
        End Try

        Assert.Equal("2", Find(add, "lblCurrentquestion").Text)
        Assert.Equal("dog", Find(add, "txtWords").Text)
        Assert.Null(CType(Find(add, "PictureBox1"), PictureBox).Image)
    End Sub

    <Fact>
    Public Sub TestScreenSaysWhenItsQuestionsCannotBeLoaded()
        SaveTest("Animals", "cat")
        ' Dropping Test_Details outside the program makes the question load fail while the master
        ' row remains.
        RunOnDatabase("drop table Test_Details")
        callaNor.Test_Name.Alltest = True

        Dim screen As New callaNor.FrmTest()
        ' Show must report the failure and leave the screen hidden.
        Assert.Equal({"The Questions could not be Loaded"}, MessagesWhile(Sub() screen.Show()))
        Assert.False(screen.Visible)
    End Sub

    <Fact>
    Public Sub TestScreenShowsTheWordsPictureFromImages()
        Dim picture As String = SaveRedPicture()
        ' The saved picture is looked for under Images beside the program; the folder is made in
        ' case it is missing.
        Dim stored As String = Path.Combine(Application.StartupPath, "Images", Path.GetFileName(picture))
        Directory.CreateDirectory(Path.GetDirectoryName(stored))
        Dim master As New callaNor.Test_Master() With {.TestName = "Animals", .TotalQuestion = 1}
        Dim question As New callaNor.Test_Details() With {.QuestionNumber = 1, .WordName = "cat", .path = picture, .ImageName = Path.GetFileName(picture)}
        Try
            BAL.Insert(master, New List(Of callaNor.Test_Details) From {question})
            ' Test_Name's shared values are set before the screen is made, pointing it at the new
            ' TestID with Alltest off.
            callaNor.Test_Name.TestId = master.TestID
            callaNor.Test_Name.Alltest = False

            Dim screen As New callaNor.FrmTest()
            screen.Show()

            Dim shown As Bitmap = CType(CType(Find(screen, "PictureBox1"), PictureBox).Image, Bitmap)
            ' (20, 15) is the middle of the 40 by 30 picture, so red there shows the loaded image
            ' is the saved one.
            Assert.Equal(Color.Red.ToArgb(), shown.GetPixel(20, 15).ToArgb())
        Finally
            ' Both files are removed even on failure, as the Images folder is shared across tests.
            File.Delete(stored)
            File.Delete(picture)
        End Try
    End Sub

    <Theory>
    <InlineData(2, True)>
    <InlineData(1, False)>
    Public Sub FinishScreenOffersTheAwardOnlyForAPerfectScore(ByVal rightAnswers As Integer, ByVal perfect As Boolean)
        ' With 2 right of 2 the label reads YOU GOT 2 OUT OF 2 RIGHT!!! and the award button shows
        ' in place of exit; with 1 of 2 it is the other way round.
        callaNor.Test_Name.UserName = "Sam"
        callaNor.Test_Name.Rightanswer = rightAnswers
        callaNor.Test_Name.TotalQues = 2

        Dim finish As New callaNor.FrmFinish()
        finish.Show()

        Assert.Equal("YOU GOT " & rightAnswers & " OUT OF 2 RIGHT!!!", Find(finish, "lbl_score").Text)
        Assert.Equal(perfect, Find(finish, "Btn_award").Visible)
        Assert.Equal(Not perfect, Find(finish, "btn_exit").Visible)
    End Sub

    <Fact>
    Public Sub DeleteAsksForTheLatestPassword()
        BAL.InsertPassword("old", "first hint")
        BAL.InsertPassword("new", "second hint")
        ' CorrPass is shared, so it is reset first; only this click can set it, and it must turn
        ' true for new, the password saved last.
        callaNor.Test_Name.CorrPass = False

        Dim ask As New callaNor.FrmDeletePassword()
        ask.Show()
        Find(ask, "txt_password").Text = "new"
        CType(Find(ask, "btn_ok"), Button).PerformClick()

        Assert.True(callaNor.Test_Name.CorrPass)
    End Sub

    <Fact>
    Public Sub AwardCaptureHoldsTheFormsPixels()
        callaNor.Test_Name.UserName = "Sam"
        Dim award As New callaNor.FrmAward()
        award.Show()
        ' Refresh and DoEvents let the form paint before GetFormImage copies it into the private
        ' formImage bitmap.
        award.Refresh()
        Application.DoEvents()

        GetType(callaNor.FrmAward).GetMethod("GetFormImage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(award, Nothing)

        Dim captured As Bitmap = CType(GetType(callaNor.FrmAward).GetField("formImage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(award), Bitmap)
        Dim name As Rectangle = Find(award, "lbl_ChildName").Bounds
        Dim pixels As List(Of Color) = (From x In Enumerable.Range(name.Left, name.Width) From y In Enumerable.Range(name.Top, name.Height) Select captured.GetPixel(x, y)).ToList()
        ' The label's white ground, and the dark letters of the name drawn on it.
        Assert.Contains(pixels, Function(pixel) pixel.ToArgb() = Color.White.ToArgb())
        ' Opaque pixels with brightness under 0.3 stand for the letters, so a blank or unpainted
        ' capture fails.
        Assert.Contains(pixels, Function(pixel) pixel.A = 255 AndAlso pixel.GetBrightness() < 0.3)
    End Sub
End Class
