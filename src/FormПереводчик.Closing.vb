' Asks the user to confirm before the translator window closes, warning that the translation text
' may be lost, and cancels the close unless they choose Ok. ConfirmClosing has the FormClosing
' handler signature, so it acts only once it is attached to that event. The fields declare
' toolbar, status and text box controls with WithEvents, so their events can be bound through
' Handles clauses.
Partial Public Class FormПереводчик
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBoxПомощь As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBoxPerevod As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxZamena As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxOkna As System.Windows.Forms.TextBox
    Friend WithEvents CombPolice As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LabelПеревожу As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ButtonНайти As System.Windows.Forms.ToolStripButton
    Friend WithEvents TextBoxНайти As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonОпрограмме As System.Windows.Forms.ToolStripButton

    Private Sub ConfirmClosing(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.FormClosingEventArgs)

        Dim rez As Integer
        ' The style flags add together to give Ok and Cancel buttons with a question icon.
        rez = MsgBox("Текст перевода может потеряться!..  Выйти?", _
                     MsgBoxStyle.OkCancel + _
                     MsgBoxStyle.Question, _
                     "Переводчик")
        ' Confirming lets the window close, and the application then ends through its normal
        ' shutdown, which saves the settings.
        If rez = MsgBoxResult.Ok Then
            ' Setting False explicitly also overrides a cancel set earlier for this close.
            e.Cancel = False
        Else
            ' Any answer but Ok, including dismissing the box, keeps the window open.
            e.Cancel = True
        End If
    End Sub

End Class
