Partial Class FormПереводчик
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Being WithEvents, each field keeps its Handles-clause handlers when reassigned, and setting
    ''' it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripButtonЧечРус As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonПеревести As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonУдалитьВсе As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonУдалОриг As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonУдалПеревод As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonVertical As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHorizontal As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Separators have no behaviour of their own; WithEvents here only lets Handles clauses bind to
    ''' them.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonClearPerevod As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonZamena As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabelКоличествоСлов As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabelКолвоЗнаков As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so handlers may
    ''' touch these controls directly, but a slow handler freezes the form.
    ''' </summary>
    Friend WithEvents TranslatorTimer As System.Windows.Forms.Timer
End Class
