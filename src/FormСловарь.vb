''' <summary>
''' Windows Forms class whose one non-empty method hides the form with Me.Hide instead of closing
''' it, so the instance stays available to show again.
''' </summary>
Public Class FormСловарь
    Private Sub FormСловарь_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ApplyWindowStyle(sender As Object, e As EventArgs)
    End Sub

    Private Sub HideForm(sender As Object, e As EventArgs)
        Me.Hide()
    End Sub

End Class
