''' <summary>
''' Shows the right picture or the wrong picture when the form loads, depending on the shared
''' TestAnswer flag; the result button just closes the form.
''' </summary>
Public Class FrmAnswer


    Private Sub Btn_Result_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_Result.Click
        Me.Close()
    End Sub

    Private Sub FrmAnswer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If TestAnswer = True Then
            pic_wrong.Visible = False
            pic_right.Visible = True
        Else
            pic_wrong.Visible = True
            pic_right.Visible = False
        End If

    End Sub
End Class
