' Builds the form and attaches its load and closing handlers; on disposal it releases the
' component container, then always disposes the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormПереводчик
    Inherits System.Windows.Forms.Form

    Friend WithEvents ПереводчикTimer As System.Windows.Forms.Timer

    Private _state As Object

    Private _lastMatchPosition As Integer = 1

    Public Sub New()
        InitializeComponent()
        AddLoadHandler(Me, New EventHandler(AddressOf OnFormLoad))
        AddFormClosingHandler(Me, New FormClosingEventHandler(AddressOf ConfirmClosing))
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                ' The container may be Nothing, so it is checked first; the Finally still runs
                ' base disposal if this throws.
                If _components IsNot Nothing Then
                    _components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
