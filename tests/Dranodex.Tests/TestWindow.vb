<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window as the program does (My.Forms) on saved settings that a test chooses.
''' </summary>
Friend Module TestWindow
    Friend Const App As String = "#4398"
    Friend Const Section As String = "#4248"

    Friend Function Open(ParamArray settings As String()) As Dranodex.FormПереводчик
        Try
            DeleteSetting(App)
        Catch ex As ArgumentException
        End Try
        For i As Integer = 0 To settings.Length - 1 Step 2
            SaveSetting(App, Section, settings(i), settings(i + 1))
        Next
        Dim form As Dranodex.FormПереводчик = Dranodex.My.MyProject.Forms.FormПереводчик
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Friend Function Saved(key As String) As String
        Return GetSetting(App, Section, key, "")
    End Function

    ''' <summary>
    ''' Answers the next modal box: a timer closes every open form but the given ones.
    ''' </summary>
    Friend Sub AnswerNextBox(ParamArray keep As Form())
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    If Array.IndexOf(keep, f) < 0 Then
                        timer.Stop()
                        f.Close()
                    End If
                Next
            End Sub
        timer.Start()
    End Sub
End Module
