<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window as the program does (My.Forms) on saved settings that a test chooses.
''' </summary>
Friend Module TestWindow
    Friend Const App As String = "#4398"
    Friend Const Section As String = "#4248"
    Friend Answered As Integer

    Friend Function Open(ParamArray settings As String()) As Dranodex.FormПереводчик
        Try
            DeleteSetting(App)
        Catch ex As ArgumentException
        End Try
        For i As Integer = 0 To settings.Length - 1 Step 2
            SaveSetting(App, Section, settings(i), settings(i + 1))
        Next
        Return Reopen()
    End Function

    ''' <summary>
    ''' Closes the window without asking and opens it again on what it saved.
    ''' </summary>
    Friend Function Reopen() As Dranodex.FormПереводчик
        Dranodex.My.MyProject.Forms.FormПереводчик.Dispose()
        Dim form As Dranodex.FormПереводчик = Dranodex.My.MyProject.Forms.FormПереводчик
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Function Saved(key As String) As String
        Return GetSetting(App, Section, key, "")
    End Function

    ''' <summary>
    ''' Answers the next modal box from a timer, Cancel unless told, and counts it in Answered.
    ''' </summary>
    Friend Sub AnswerNextBox(Optional answer As DialogResult = DialogResult.Cancel)
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToArray()
                    timer.Stop()
                    Answered += 1
                    box.DialogResult = answer
                Next
            End Sub
        timer.Start()
    End Sub
End Module

''' <summary>
''' Closes the main window without asking after each test.
''' </summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        Dranodex.My.MyProject.Forms.FormПереводчик.Dispose()
    End Sub
End Class
