''' <summary>
''' Main menu form: one button ends the whole application at once with End, and each other button
''' opens another form through its default instance.
''' </summary>
Public Class main

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MSXR.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        msx2.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Creating this default instance runs the parameterless constructor, which loads games
        ' from ".\MSX 2+\00index.txt", resolved against the current working directory.
        MSX2_.Show()
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Msx.Show()
    End Sub
End Class
